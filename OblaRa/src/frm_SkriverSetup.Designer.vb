<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_SkriverSetup
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_SkriverSetup))
        Me.UiTab = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.cboFormat = New Janus.Windows.EditControls.UIComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtKopier = New Janus.Windows.GridEX.EditControls.IntegerUpDown
        Me.cboSkuff = New Janus.Windows.EditControls.UIComboBox
        Me.cboArk = New Janus.Windows.EditControls.UIComboBox
        Me.cboSkriver = New Janus.Windows.EditControls.UIComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.chkDialog = New Janus.Windows.EditControls.UICheckBox
        Me.chkVis = New Janus.Windows.EditControls.UICheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClose = New Janus.Windows.EditControls.UIButton
        Me.cmdOK = New Janus.Windows.EditControls.UIButton
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        CType(Me.UiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab.SuspendLayout()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'UiTab
        '
        Me.UiTab.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiTab.Location = New System.Drawing.Point(0, 0)
        Me.UiTab.Name = "UiTab"
        Me.UiTab.Size = New System.Drawing.Size(440, 22)
        Me.UiTab.TabIndex = 0
        Me.UiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5})
        Me.UiTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Key = "rptFaktura"
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(438, 0)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Faktura"
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Key = "rptStandard"
        Me.UiTabPage2.Location = New System.Drawing.Point(0, 0)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(0, 0)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Standard"
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Key = "rptOrdre"
        Me.UiTabPage3.Location = New System.Drawing.Point(0, 0)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(0, 0)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Ordre"
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Key = "rptArbeidsKort"
        Me.UiTabPage4.Location = New System.Drawing.Point(0, 0)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(0, 0)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "Arbeidskort"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Key = "rptAvvikskort"
        Me.UiTabPage5.Location = New System.Drawing.Point(0, 0)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(0, 0)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "Avvikskort"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.cboFormat)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.txtKopier)
        Me.UiGroupBox1.Controls.Add(Me.cboSkuff)
        Me.UiGroupBox1.Controls.Add(Me.cboArk)
        Me.UiGroupBox1.Controls.Add(Me.cboSkriver)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.chkDialog)
        Me.UiGroupBox1.Controls.Add(Me.chkVis)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Location = New System.Drawing.Point(3, 21)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(434, 192)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cboFormat
        '
        Me.cboFormat.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboFormat.Location = New System.Drawing.Point(187, 70)
        Me.cboFormat.Name = "cboFormat"
        Me.cboFormat.Size = New System.Drawing.Size(168, 20)
        Me.cboFormat.TabIndex = 11
        Me.cboFormat.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(184, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(39, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Format"
        '
        'txtKopier
        '
        Me.txtKopier.Location = New System.Drawing.Point(13, 148)
        Me.txtKopier.Minimum = 1
        Me.txtKopier.Name = "txtKopier"
        Me.txtKopier.Size = New System.Drawing.Size(56, 20)
        Me.txtKopier.TabIndex = 7
        Me.txtKopier.Value = 1
        Me.txtKopier.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'cboSkuff
        '
        Me.cboSkuff.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboSkuff.Location = New System.Drawing.Point(187, 31)
        Me.cboSkuff.Name = "cboSkuff"
        Me.cboSkuff.Size = New System.Drawing.Size(168, 20)
        Me.cboSkuff.TabIndex = 5
        Me.cboSkuff.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cboArk
        '
        Me.cboArk.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboArk.Location = New System.Drawing.Point(13, 70)
        Me.cboArk.Name = "cboArk"
        Me.cboArk.Size = New System.Drawing.Size(168, 20)
        Me.cboArk.TabIndex = 3
        Me.cboArk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cboSkriver
        '
        Me.cboSkriver.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboSkriver.Location = New System.Drawing.Point(13, 31)
        Me.cboSkriver.Name = "cboSkriver"
        Me.cboSkriver.Size = New System.Drawing.Size(168, 20)
        Me.cboSkriver.TabIndex = 1
        Me.cboSkriver.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(10, 132)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(37, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Kopier"
        '
        'chkDialog
        '
        Me.chkDialog.BackColor = System.Drawing.Color.Transparent
        Me.chkDialog.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkDialog.Location = New System.Drawing.Point(315, 120)
        Me.chkDialog.Name = "chkDialog"
        Me.chkDialog.Size = New System.Drawing.Size(109, 32)
        Me.chkDialog.TabIndex = 8
        Me.chkDialog.Text = "Vis dialog"
        Me.chkDialog.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkVis
        '
        Me.chkVis.BackColor = System.Drawing.Color.Transparent
        Me.chkVis.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkVis.Location = New System.Drawing.Point(315, 154)
        Me.chkVis.Name = "chkVis"
        Me.chkVis.Size = New System.Drawing.Size(109, 32)
        Me.chkVis.TabIndex = 9
        Me.chkVis.Text = "Forhåndsvisning"
        Me.chkVis.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(184, 15)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Kilde"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(10, 54)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Papirstørrelse"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(10, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(40, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Skriver"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(190, 219)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.Visible = False
        Me.cmdClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(352, 219)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlGroupBox
        Me.UiGroupBox2.Controls.Add(Me.UiTab)
        Me.UiGroupBox2.Controls.Add(Me.cmdOK)
        Me.UiGroupBox2.Controls.Add(Me.UiGroupBox1)
        Me.UiGroupBox2.Controls.Add(Me.cmdClose)
        Me.UiGroupBox2.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox2.Location = New System.Drawing.Point(1, 1)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(440, 252)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'frm_SkriverSetup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 251)
        Me.Controls.Add(Me.UiGroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_SkriverSetup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Skriverinstillinger"
        CType(Me.UiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab.ResumeLayout(False)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboSkriver As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSkuff As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboArk As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents chkVis As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkDialog As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKopier As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents cboFormat As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
End Class
