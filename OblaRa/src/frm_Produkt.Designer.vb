<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Produkt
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
        Me.components = New System.ComponentModel.Container
        Dim mGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim pGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Produkt))
        pGrid_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtVareNr = New System.Windows.Forms.TextBox
        Me.txtTekst = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtMID = New System.Windows.Forms.TextBox
        Me.txtPID = New System.Windows.Forms.TextBox
        Me.txtPris1 = New System.Windows.Forms.TextBox
        Me.txtPris2 = New System.Windows.Forms.TextBox
        Me.txtPris3 = New System.Windows.Forms.TextBox
        Me.chkMva = New System.Windows.Forms.CheckBox
        Me.txtKostpris = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkProduktPris = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.mGrid = New Janus.Windows.GridEX.GridEX
        Me.btnMDelete = New Janus.Windows.EditControls.UIButton
        Me.btnMAdd = New Janus.Windows.EditControls.UIButton
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.pGrid = New Janus.Windows.GridEX.GridEX
        Me.btnPDown = New Janus.Windows.EditControls.UIButton
        Me.btnPUp = New Janus.Windows.EditControls.UIButton
        Me.btnPDelete = New Janus.Windows.EditControls.UIButton
        Me.btnPAdd = New Janus.Windows.EditControls.UIButton
        Me.btnOK = New Janus.Windows.EditControls.UIButton
        Me.btnCancel = New Janus.Windows.EditControls.UIButton
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.mGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Nummer"
        '
        'txtVareNr
        '
        Me.txtVareNr.Location = New System.Drawing.Point(15, 25)
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.Size = New System.Drawing.Size(100, 20)
        Me.txtVareNr.TabIndex = 1
        '
        'txtTekst
        '
        Me.txtTekst.Location = New System.Drawing.Point(121, 25)
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.Size = New System.Drawing.Size(206, 20)
        Me.txtTekst.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(118, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Tekst"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(121, 54)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(33, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Pris 1"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(227, 54)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Pris 2"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(333, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(33, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Pris 3"
        '
        'txtMID
        '
        Me.txtMID.Location = New System.Drawing.Point(255, 165)
        Me.txtMID.Name = "txtMID"
        Me.txtMID.Size = New System.Drawing.Size(45, 20)
        Me.txtMID.TabIndex = 3
        Me.txtMID.Text = "0"
        Me.txtMID.Visible = False
        '
        'txtPID
        '
        Me.txtPID.Location = New System.Drawing.Point(395, 176)
        Me.txtPID.Name = "txtPID"
        Me.txtPID.Size = New System.Drawing.Size(45, 20)
        Me.txtPID.TabIndex = 6
        Me.txtPID.Text = "0"
        Me.txtPID.Visible = False
        '
        'txtPris1
        '
        Me.txtPris1.Location = New System.Drawing.Point(121, 70)
        Me.txtPris1.Name = "txtPris1"
        Me.txtPris1.Size = New System.Drawing.Size(100, 20)
        Me.txtPris1.TabIndex = 7
        '
        'txtPris2
        '
        Me.txtPris2.Location = New System.Drawing.Point(227, 70)
        Me.txtPris2.Name = "txtPris2"
        Me.txtPris2.Size = New System.Drawing.Size(100, 20)
        Me.txtPris2.TabIndex = 9
        '
        'txtPris3
        '
        Me.txtPris3.Location = New System.Drawing.Point(333, 70)
        Me.txtPris3.Name = "txtPris3"
        Me.txtPris3.Size = New System.Drawing.Size(100, 20)
        Me.txtPris3.TabIndex = 11
        '
        'chkMva
        '
        Me.chkMva.AutoSize = True
        Me.chkMva.BackColor = System.Drawing.Color.Transparent
        Me.chkMva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMva.Checked = True
        Me.chkMva.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMva.Location = New System.Drawing.Point(413, 9)
        Me.chkMva.Name = "chkMva"
        Me.chkMva.Size = New System.Drawing.Size(49, 17)
        Me.chkMva.TabIndex = 12
        Me.chkMva.Text = "MVA"
        Me.chkMva.UseVisualStyleBackColor = False
        '
        'txtKostpris
        '
        Me.txtKostpris.Location = New System.Drawing.Point(15, 70)
        Me.txtKostpris.Name = "txtKostpris"
        Me.txtKostpris.Size = New System.Drawing.Size(100, 20)
        Me.txtKostpris.TabIndex = 5
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(15, 54)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(44, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Kostpris"
        '
        'chkProduktPris
        '
        Me.chkProduktPris.AutoSize = True
        Me.chkProduktPris.BackColor = System.Drawing.Color.Transparent
        Me.chkProduktPris.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProduktPris.Checked = True
        Me.chkProduktPris.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduktPris.Location = New System.Drawing.Point(368, 28)
        Me.chkProduktPris.Name = "chkProduktPris"
        Me.chkProduktPris.Size = New System.Drawing.Size(94, 17)
        Me.chkProduktPris.TabIndex = 14
        Me.chkProduktPris.Text = "Bruk egen pris"
        Me.ToolTip1.SetToolTip(Me.chkProduktPris, "Her velges det om det skal brukes prisen satt på produktet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eller bruke summen av materialen" & _
                "e som pris.")
        Me.chkProduktPris.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.UiTab1)
        Me.UiGroupBox1.Controls.Add(Me.btnOK)
        Me.UiGroupBox1.Controls.Add(Me.btnCancel)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.chkProduktPris)
        Me.UiGroupBox1.Controls.Add(Me.txtVareNr)
        Me.UiGroupBox1.Controls.Add(Me.txtKostpris)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.txtTekst)
        Me.UiGroupBox1.Controls.Add(Me.chkMva)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.txtPris3)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.txtPris2)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.txtPris1)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(478, 359)
        Me.UiGroupBox1.TabIndex = 15
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiTab1
        '
        Me.UiTab1.Location = New System.Drawing.Point(15, 96)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(447, 221)
        Me.UiTab1.TabIndex = 17
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2})
        Me.UiTab1.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.VS2005
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.mGrid)
        Me.UiTabPage1.Controls.Add(Me.btnMDelete)
        Me.UiTabPage1.Controls.Add(Me.txtMID)
        Me.UiTabPage1.Controls.Add(Me.btnMAdd)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(445, 199)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Materialer"
        '
        'mGrid
        '
        Me.mGrid.AllowCardSizing = False
        Me.mGrid.AllowColumnDrag = False
        Me.mGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        mGrid_DesignTimeLayout.LayoutString = resources.GetString("mGrid_DesignTimeLayout.LayoutString")
        Me.mGrid.DesignTimeLayout = mGrid_DesignTimeLayout
        Me.mGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mGrid.GroupByBoxVisible = False
        Me.mGrid.Location = New System.Drawing.Point(5, 3)
        Me.mGrid.Name = "mGrid"
        Me.mGrid.Size = New System.Drawing.Size(437, 153)
        Me.mGrid.TabIndex = 16
        Me.mGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'btnMDelete
        '
        Me.btnMDelete.Location = New System.Drawing.Point(86, 162)
        Me.btnMDelete.Name = "btnMDelete"
        Me.btnMDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnMDelete.TabIndex = 18
        Me.btnMDelete.Text = "Fjern"
        Me.btnMDelete.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnMAdd
        '
        Me.btnMAdd.Location = New System.Drawing.Point(5, 162)
        Me.btnMAdd.Name = "btnMAdd"
        Me.btnMAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnMAdd.TabIndex = 4
        Me.btnMAdd.Text = "Legg til"
        Me.btnMAdd.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.pGrid)
        Me.UiTabPage2.Controls.Add(Me.btnPDown)
        Me.UiTabPage2.Controls.Add(Me.btnPUp)
        Me.UiTabPage2.Controls.Add(Me.btnPDelete)
        Me.UiTabPage2.Controls.Add(Me.btnPAdd)
        Me.UiTabPage2.Controls.Add(Me.txtPID)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(445, 199)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Prosedyrer"
        '
        'pGrid
        '
        pGrid_DesignTimeLayout.LayoutString = resources.GetString("pGrid_DesignTimeLayout.LayoutString")
        Me.pGrid.DesignTimeLayout = pGrid_DesignTimeLayout
        Me.pGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pGrid.GroupByBoxVisible = False
        Me.pGrid.Location = New System.Drawing.Point(3, 3)
        Me.pGrid.Name = "pGrid"
        Me.pGrid.Size = New System.Drawing.Size(407, 153)
        Me.pGrid.TabIndex = 23
        Me.pGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'btnPDown
        '
        Me.btnPDown.Icon = CType(resources.GetObject("btnPDown.Icon"), System.Drawing.Icon)
        Me.btnPDown.Location = New System.Drawing.Point(416, 86)
        Me.btnPDown.Name = "btnPDown"
        Me.btnPDown.Size = New System.Drawing.Size(24, 23)
        Me.btnPDown.TabIndex = 22
        Me.btnPDown.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnPUp
        '
        Me.btnPUp.Icon = CType(resources.GetObject("btnPUp.Icon"), System.Drawing.Icon)
        Me.btnPUp.Location = New System.Drawing.Point(416, 57)
        Me.btnPUp.Name = "btnPUp"
        Me.btnPUp.Size = New System.Drawing.Size(24, 23)
        Me.btnPUp.TabIndex = 21
        Me.btnPUp.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnPDelete
        '
        Me.btnPDelete.Location = New System.Drawing.Point(86, 162)
        Me.btnPDelete.Name = "btnPDelete"
        Me.btnPDelete.Size = New System.Drawing.Size(75, 23)
        Me.btnPDelete.TabIndex = 20
        Me.btnPDelete.Text = "Fjern"
        Me.btnPDelete.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnPAdd
        '
        Me.btnPAdd.Location = New System.Drawing.Point(5, 162)
        Me.btnPAdd.Name = "btnPAdd"
        Me.btnPAdd.Size = New System.Drawing.Size(75, 23)
        Me.btnPAdd.TabIndex = 19
        Me.btnPAdd.Text = "Legg til"
        Me.btnPAdd.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(305, 323)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 16
        Me.btnOK.Text = "&OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(386, 323)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 15
        Me.btnCancel.Text = "&Avbryt"
        Me.btnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'frm_Produkt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(478, 359)
        Me.ControlBox = False
        Me.Controls.Add(Me.UiGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Produkt"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Produkt"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.mGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtVareNr As System.Windows.Forms.TextBox
    Friend WithEvents txtTekst As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPris1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPris2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPris3 As System.Windows.Forms.TextBox
    Friend WithEvents chkMva As System.Windows.Forms.CheckBox
    Friend WithEvents txtKostpris As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtMID As System.Windows.Forms.TextBox
    Friend WithEvents txtPID As System.Windows.Forms.TextBox
    Friend WithEvents chkProduktPris As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents btnMDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnMAdd As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPAdd As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPDown As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnPUp As Janus.Windows.EditControls.UIButton
    Friend WithEvents mGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents pGrid As Janus.Windows.GridEX.GridEX
End Class
