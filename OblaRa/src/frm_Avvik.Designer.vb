<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Avvik

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents cboTiltak As System.Windows.Forms.ComboBox
    Public WithEvents cboBesluttet As System.Windows.Forms.ComboBox
    Public WithEvents cboUtfort As System.Windows.Forms.ComboBox
    Public WithEvents cboAvvikstype As System.Windows.Forms.ComboBox
    Public WithEvents cboBesk As System.Windows.Forms.ComboBox
    Public WithEvents _SSTab_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents txtBeskrivelse As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents _SSTab_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents txtTiltak As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents _SSTab_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents txtNotater As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents _SSTab_TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents SSTab As System.Windows.Forms.TabControl
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.   
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Avvik))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SSTab = New System.Windows.Forms.TabControl
        Me._SSTab_TabPage0 = New System.Windows.Forms.TabPage
        Me.cmdAddAvvikstype = New System.Windows.Forms.Button
        Me.cmdAddBesk = New System.Windows.Forms.Button
        Me.chkOmgjoring = New Janus.Windows.EditControls.UICheckBox
        Me.cboDato = New System.Windows.Forms.DateTimePicker
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboTiltak = New System.Windows.Forms.ComboBox
        Me.cboBesluttet = New System.Windows.Forms.ComboBox
        Me.cboUtfort = New System.Windows.Forms.ComboBox
        Me.cboAvvikstype = New System.Windows.Forms.ComboBox
        Me.cboBesk = New System.Windows.Forms.ComboBox
        Me._SSTab_TabPage1 = New System.Windows.Forms.TabPage
        Me.txtBeskrivelse = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me._SSTab_TabPage2 = New System.Windows.Forms.TabPage
        Me.txtTiltak = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me._SSTab_TabPage3 = New System.Windows.Forms.TabPage
        Me.txtNotater = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.SSTab.SuspendLayout()
        Me._SSTab_TabPage0.SuspendLayout()
        Me._SSTab_TabPage1.SuspendLayout()
        Me._SSTab_TabPage2.SuspendLayout()
        Me._SSTab_TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(408, 376)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(480, 376)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'SSTab
        '
        Me.SSTab.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.SSTab.Controls.Add(Me._SSTab_TabPage0)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage1)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage2)
        Me.SSTab.Controls.Add(Me._SSTab_TabPage3)
        Me.SSTab.ItemSize = New System.Drawing.Size(42, 18)
        Me.SSTab.Location = New System.Drawing.Point(8, 8)
        Me.SSTab.Name = "SSTab"
        Me.SSTab.SelectedIndex = 0
        Me.SSTab.Size = New System.Drawing.Size(547, 361)
        Me.SSTab.TabIndex = 0
        '
        '_SSTab_TabPage0
        '
        Me._SSTab_TabPage0.Controls.Add(Me.cmdAddAvvikstype)
        Me._SSTab_TabPage0.Controls.Add(Me.cmdAddBesk)
        Me._SSTab_TabPage0.Controls.Add(Me.chkOmgjoring)
        Me._SSTab_TabPage0.Controls.Add(Me.cboDato)
        Me._SSTab_TabPage0.Controls.Add(Me.Label1)
        Me._SSTab_TabPage0.Controls.Add(Me.Label2)
        Me._SSTab_TabPage0.Controls.Add(Me.Label3)
        Me._SSTab_TabPage0.Controls.Add(Me.Label4)
        Me._SSTab_TabPage0.Controls.Add(Me.Label5)
        Me._SSTab_TabPage0.Controls.Add(Me.Label6)
        Me._SSTab_TabPage0.Controls.Add(Me.cboTiltak)
        Me._SSTab_TabPage0.Controls.Add(Me.cboBesluttet)
        Me._SSTab_TabPage0.Controls.Add(Me.cboUtfort)
        Me._SSTab_TabPage0.Controls.Add(Me.cboAvvikstype)
        Me._SSTab_TabPage0.Controls.Add(Me.cboBesk)
        Me._SSTab_TabPage0.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage0.Name = "_SSTab_TabPage0"
        Me._SSTab_TabPage0.Size = New System.Drawing.Size(539, 335)
        Me._SSTab_TabPage0.TabIndex = 0
        Me._SSTab_TabPage0.Text = "Avvik"
        '
        'cmdAddAvvikstype
        '
        Me.cmdAddAvvikstype.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdAddAvvikstype.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAddAvvikstype.Image = CType(resources.GetObject("cmdAddAvvikstype.Image"), System.Drawing.Image)
        Me.cmdAddAvvikstype.Location = New System.Drawing.Point(339, 57)
        Me.cmdAddAvvikstype.Name = "cmdAddAvvikstype"
        Me.cmdAddAvvikstype.Size = New System.Drawing.Size(21, 21)
        Me.cmdAddAvvikstype.TabIndex = 16
        Me.cmdAddAvvikstype.UseVisualStyleBackColor = True
        '
        'cmdAddBesk
        '
        Me.cmdAddBesk.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdAddBesk.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdAddBesk.Image = CType(resources.GetObject("cmdAddBesk.Image"), System.Drawing.Image)
        Me.cmdAddBesk.Location = New System.Drawing.Point(339, 33)
        Me.cmdAddBesk.Name = "cmdAddBesk"
        Me.cmdAddBesk.Size = New System.Drawing.Size(21, 21)
        Me.cmdAddBesk.TabIndex = 15
        Me.cmdAddBesk.UseVisualStyleBackColor = True
        '
        'chkOmgjoring
        '
        Me.chkOmgjoring.Location = New System.Drawing.Point(346, 84)
        Me.chkOmgjoring.Name = "chkOmgjoring"
        Me.chkOmgjoring.Size = New System.Drawing.Size(105, 19)
        Me.chkOmgjoring.TabIndex = 10
        Me.chkOmgjoring.Text = "Omgjøring"
        '
        'cboDato
        '
        Me.cboDato.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboDato.Location = New System.Drawing.Point(99, 9)
        Me.cboDato.Name = "cboDato"
        Me.cboDato.Size = New System.Drawing.Size(83, 20)
        Me.cboDato.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(3, 33)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(89, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Beskrivelse"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(3, 57)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(89, 17)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Avvikstype"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Dato"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(3, 81)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(89, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Tiltak"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(3, 105)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(89, 17)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Besluttet av"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(3, 129)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 17)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Utført av"
        '
        'cboTiltak
        '
        Me.cboTiltak.BackColor = System.Drawing.SystemColors.Window
        Me.cboTiltak.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboTiltak.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTiltak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboTiltak.Location = New System.Drawing.Point(99, 81)
        Me.cboTiltak.Name = "cboTiltak"
        Me.cboTiltak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboTiltak.Size = New System.Drawing.Size(241, 21)
        Me.cboTiltak.TabIndex = 9
        '
        'cboBesluttet
        '
        Me.cboBesluttet.BackColor = System.Drawing.SystemColors.Window
        Me.cboBesluttet.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBesluttet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBesluttet.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBesluttet.Location = New System.Drawing.Point(99, 105)
        Me.cboBesluttet.Name = "cboBesluttet"
        Me.cboBesluttet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBesluttet.Size = New System.Drawing.Size(241, 21)
        Me.cboBesluttet.TabIndex = 12
        '
        'cboUtfort
        '
        Me.cboUtfort.BackColor = System.Drawing.SystemColors.Window
        Me.cboUtfort.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboUtfort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboUtfort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboUtfort.Location = New System.Drawing.Point(99, 129)
        Me.cboUtfort.Name = "cboUtfort"
        Me.cboUtfort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboUtfort.Size = New System.Drawing.Size(241, 21)
        Me.cboUtfort.TabIndex = 14
        '
        'cboAvvikstype
        '
        Me.cboAvvikstype.BackColor = System.Drawing.SystemColors.Window
        Me.cboAvvikstype.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboAvvikstype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvvikstype.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboAvvikstype.Location = New System.Drawing.Point(99, 57)
        Me.cboAvvikstype.Name = "cboAvvikstype"
        Me.cboAvvikstype.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboAvvikstype.Size = New System.Drawing.Size(241, 21)
        Me.cboAvvikstype.TabIndex = 6
        '
        'cboBesk
        '
        Me.cboBesk.BackColor = System.Drawing.SystemColors.Window
        Me.cboBesk.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboBesk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBesk.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboBesk.Location = New System.Drawing.Point(99, 33)
        Me.cboBesk.Name = "cboBesk"
        Me.cboBesk.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboBesk.Size = New System.Drawing.Size(241, 21)
        Me.cboBesk.TabIndex = 3
        '
        '_SSTab_TabPage1
        '
        Me._SSTab_TabPage1.Controls.Add(Me.txtBeskrivelse)
        Me._SSTab_TabPage1.Controls.Add(Me.Label7)
        Me._SSTab_TabPage1.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage1.Name = "_SSTab_TabPage1"
        Me._SSTab_TabPage1.Size = New System.Drawing.Size(539, 335)
        Me._SSTab_TabPage1.TabIndex = 1
        Me._SSTab_TabPage1.Text = "Beskrivelse"
        '
        'txtBeskrivelse
        '
        Me.txtBeskrivelse.AcceptsReturn = True
        Me.txtBeskrivelse.BackColor = System.Drawing.SystemColors.Window
        Me.txtBeskrivelse.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBeskrivelse.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBeskrivelse.Location = New System.Drawing.Point(100, 3)
        Me.txtBeskrivelse.MaxLength = 0
        Me.txtBeskrivelse.Multiline = True
        Me.txtBeskrivelse.Name = "txtBeskrivelse"
        Me.txtBeskrivelse.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBeskrivelse.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtBeskrivelse.Size = New System.Drawing.Size(433, 321)
        Me.txtBeskrivelse.TabIndex = 16
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(4, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(89, 17)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Beskrivelse"
        '
        '_SSTab_TabPage2
        '
        Me._SSTab_TabPage2.Controls.Add(Me.txtTiltak)
        Me._SSTab_TabPage2.Controls.Add(Me.Label8)
        Me._SSTab_TabPage2.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage2.Name = "_SSTab_TabPage2"
        Me._SSTab_TabPage2.Size = New System.Drawing.Size(539, 335)
        Me._SSTab_TabPage2.TabIndex = 2
        Me._SSTab_TabPage2.Text = "Tiltak"
        '
        'txtTiltak
        '
        Me.txtTiltak.AcceptsReturn = True
        Me.txtTiltak.BackColor = System.Drawing.SystemColors.Window
        Me.txtTiltak.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTiltak.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTiltak.Location = New System.Drawing.Point(100, 3)
        Me.txtTiltak.MaxLength = 0
        Me.txtTiltak.Multiline = True
        Me.txtTiltak.Name = "txtTiltak"
        Me.txtTiltak.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTiltak.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTiltak.Size = New System.Drawing.Size(433, 321)
        Me.txtTiltak.TabIndex = 17
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(4, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(89, 17)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = "Tiltak"
        '
        '_SSTab_TabPage3
        '
        Me._SSTab_TabPage3.Controls.Add(Me.txtNotater)
        Me._SSTab_TabPage3.Controls.Add(Me.Label9)
        Me._SSTab_TabPage3.Location = New System.Drawing.Point(4, 22)
        Me._SSTab_TabPage3.Name = "_SSTab_TabPage3"
        Me._SSTab_TabPage3.Size = New System.Drawing.Size(539, 335)
        Me._SSTab_TabPage3.TabIndex = 3
        Me._SSTab_TabPage3.Text = "Notater"
        '
        'txtNotater
        '
        Me.txtNotater.AcceptsReturn = True
        Me.txtNotater.BackColor = System.Drawing.SystemColors.Window
        Me.txtNotater.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNotater.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNotater.Location = New System.Drawing.Point(100, 3)
        Me.txtNotater.MaxLength = 0
        Me.txtNotater.Multiline = True
        Me.txtNotater.Name = "txtNotater"
        Me.txtNotater.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNotater.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotater.Size = New System.Drawing.Size(433, 321)
        Me.txtNotater.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(4, 3)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(89, 17)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Notater"
        '
        'frm_Avvik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(560, 407)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.SSTab)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Avvik"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Avviks registrering"
        Me.SSTab.ResumeLayout(False)
        Me._SSTab_TabPage0.ResumeLayout(False)
        Me._SSTab_TabPage1.ResumeLayout(False)
        Me._SSTab_TabPage1.PerformLayout()
        Me._SSTab_TabPage2.ResumeLayout(False)
        Me._SSTab_TabPage2.PerformLayout()
        Me._SSTab_TabPage3.ResumeLayout(False)
        Me._SSTab_TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cboDato As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkOmgjoring As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cmdAddBesk As System.Windows.Forms.Button
    Friend WithEvents cmdAddAvvikstype As System.Windows.Forms.Button
End Class
