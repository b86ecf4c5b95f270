<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Worker
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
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
	Public WithEvents chkNotat As System.Windows.Forms.CheckBox
	Public WithEvents txtName As System.Windows.Forms.TextBox
	Public WithEvents txtPhone As System.Windows.Forms.TextBox
	Public WithEvents txtEMail As System.Windows.Forms.TextBox
	Public WithEvents cmdPassword As System.Windows.Forms.Button
	Public WithEvents txtStilling As System.Windows.Forms.TextBox
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents txtPassword As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdNew As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Worker))
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.chkNotat = New System.Windows.Forms.CheckBox()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.txtPhone = New System.Windows.Forms.TextBox()
        Me.txtEMail = New System.Windows.Forms.TextBox()
        Me.cmdPassword = New System.Windows.Forms.Button()
        Me.txtStilling = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.Frame1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = True
        '
        'frm_Worker
        '
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Text = "Brukere"
        Me.ClientSize = New System.Drawing.Size(328, 282)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Icon = CType(resources.GetObject("frm_Worker.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.MinimizeBox = False
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = True
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frm_Worker"
        '
        'Frame1
        '
        Me.Frame1.Size = New System.Drawing.Size(313, 233)
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.TabIndex = 0
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Enabled = True
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Visible = True
        Me.Frame1.Name = "Frame1"
        '
        'chkNotat
        '
        Me.chkNotat.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNotat.Text = "Passord på notat"
        Me.chkNotat.Size = New System.Drawing.Size(113, 17)
        Me.chkNotat.Location = New System.Drawing.Point(192, 208)
        Me.chkNotat.TabIndex = 15
        Me.chkNotat.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.chkNotat.BackColor = System.Drawing.SystemColors.Control
        Me.chkNotat.CausesValidation = True
        Me.chkNotat.Enabled = True
        Me.chkNotat.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNotat.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNotat.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNotat.Appearance = System.Windows.Forms.Appearance.Normal
        Me.chkNotat.TabStop = True
        Me.chkNotat.CheckState = System.Windows.Forms.CheckState.Unchecked
        Me.chkNotat.Visible = True
        Me.chkNotat.Name = "chkNotat"
        '
        'txtName
        '
        Me.txtName.AutoSize = False
        Me.txtName.BackColor = System.Drawing.Color.FromArgb(255, 255, 192)
        Me.txtName.Size = New System.Drawing.Size(297, 19)
        Me.txtName.Location = New System.Drawing.Point(8, 32)
        Me.txtName.ReadOnly = True
        Me.txtName.MaxLength = 50
        Me.txtName.TabIndex = 2
        Me.txtName.AcceptsReturn = True
        Me.txtName.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtName.CausesValidation = True
        Me.txtName.Enabled = True
        Me.txtName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtName.HideSelection = True
        Me.txtName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtName.Multiline = False
        Me.txtName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtName.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtName.TabStop = True
        Me.txtName.Visible = True
        Me.txtName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtName.Name = "txtName"
        '
        'txtPhone
        '
        Me.txtPhone.AutoSize = False
        Me.txtPhone.Size = New System.Drawing.Size(105, 19)
        Me.txtPhone.Location = New System.Drawing.Point(8, 72)
        Me.txtPhone.MaxLength = 50
        Me.txtPhone.TabIndex = 4
        Me.txtPhone.AcceptsReturn = True
        Me.txtPhone.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPhone.BackColor = System.Drawing.SystemColors.Window
        Me.txtPhone.CausesValidation = True
        Me.txtPhone.Enabled = True
        Me.txtPhone.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPhone.HideSelection = True
        Me.txtPhone.ReadOnly = False
        Me.txtPhone.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPhone.Multiline = False
        Me.txtPhone.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPhone.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPhone.TabStop = True
        Me.txtPhone.Visible = True
        Me.txtPhone.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPhone.Name = "txtPhone"
        '
        'txtEMail
        '
        Me.txtEMail.AutoSize = False
        Me.txtEMail.Size = New System.Drawing.Size(297, 19)
        Me.txtEMail.Location = New System.Drawing.Point(8, 152)
        Me.txtEMail.MaxLength = 50
        Me.txtEMail.TabIndex = 8
        Me.txtEMail.AcceptsReturn = True
        Me.txtEMail.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtEMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMail.CausesValidation = True
        Me.txtEMail.Enabled = True
        Me.txtEMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMail.HideSelection = True
        Me.txtEMail.ReadOnly = False
        Me.txtEMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMail.Multiline = False
        Me.txtEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMail.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtEMail.TabStop = True
        Me.txtEMail.Visible = True
        Me.txtEMail.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtEMail.Name = "txtEMail"
        '
        'cmdPassword
        '
        Me.cmdPassword.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdPassword.Text = "Forandre &passord"
        Me.cmdPassword.Size = New System.Drawing.Size(113, 25)
        Me.cmdPassword.Location = New System.Drawing.Point(192, 176)
        Me.cmdPassword.TabIndex = 14
        Me.cmdPassword.TabStop = False
        Me.cmdPassword.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPassword.CausesValidation = True
        Me.cmdPassword.Enabled = True
        Me.cmdPassword.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPassword.Name = "cmdPassword"
        '
        'txtStilling
        '
        Me.txtStilling.AutoSize = False
        Me.txtStilling.Size = New System.Drawing.Size(297, 19)
        Me.txtStilling.Location = New System.Drawing.Point(8, 112)
        Me.txtStilling.MaxLength = 50
        Me.txtStilling.TabIndex = 6
        Me.txtStilling.AcceptsReturn = True
        Me.txtStilling.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtStilling.BackColor = System.Drawing.SystemColors.Window
        Me.txtStilling.CausesValidation = True
        Me.txtStilling.Enabled = True
        Me.txtStilling.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStilling.HideSelection = True
        Me.txtStilling.ReadOnly = False
        Me.txtStilling.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStilling.Multiline = False
        Me.txtStilling.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStilling.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtStilling.TabStop = True
        Me.txtStilling.Visible = True
        Me.txtStilling.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtStilling.Name = "txtStilling"
        '
        'Label1
        '
        Me.Label1.Text = "Navn"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.TabIndex = 1
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Enabled = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.UseMnemonic = True
        Me.Label1.Visible = True
        Me.Label1.AutoSize = False
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        Me.Label2.Text = "Telefon"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.Location = New System.Drawing.Point(8, 56)
        Me.Label2.TabIndex = 3
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Enabled = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.UseMnemonic = True
        Me.Label2.Visible = True
        Me.Label2.AutoSize = False
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label2.Name = "Label2"
        '
        'Label3
        '
        Me.Label3.Text = "E-Mail"
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.Location = New System.Drawing.Point(8, 136)
        Me.Label3.TabIndex = 7
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Enabled = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.UseMnemonic = True
        Me.Label3.Visible = True
        Me.Label3.AutoSize = False
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        Me.Label4.Text = "Stilling"
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.Location = New System.Drawing.Point(8, 96)
        Me.Label4.TabIndex = 5
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Enabled = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.UseMnemonic = True
        Me.Label4.Visible = True
        Me.Label4.AutoSize = False
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Label4.Name = "Label4"
        '
        'txtPassword
        '
        Me.txtPassword.AutoSize = False
        Me.txtPassword.Size = New System.Drawing.Size(81, 19)
        Me.txtPassword.Location = New System.Drawing.Point(32, 320)
        Me.txtPassword.TabIndex = 13
        Me.txtPassword.AcceptsReturn = True
        Me.txtPassword.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me.txtPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtPassword.CausesValidation = True
        Me.txtPassword.Enabled = True
        Me.txtPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPassword.HideSelection = True
        Me.txtPassword.ReadOnly = False
        Me.txtPassword.MaxLength = 0
        Me.txtPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPassword.Multiline = False
        Me.txtPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPassword.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.txtPassword.TabStop = True
        Me.txtPassword.Visible = True
        Me.txtPassword.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtPassword.Name = "txtPassword"
        '
        'cmdClose
        '
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.Location = New System.Drawing.Point(248, 248)
        Me.cmdClose.TabIndex = 10
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.CausesValidation = True
        Me.cmdClose.Enabled = True
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.TabStop = True
        Me.cmdClose.Name = "cmdClose"
        '
        'cmdNew
        '
        Me.cmdNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdNew.Text = "&Ny post"
        Me.cmdNew.Size = New System.Drawing.Size(65, 25)
        Me.cmdNew.Location = New System.Drawing.Point(176, 248)
        Me.cmdNew.TabIndex = 11
        Me.cmdNew.Visible = False
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.CausesValidation = True
        Me.cmdNew.Enabled = True
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.TabStop = True
        Me.cmdNew.Name = "cmdNew"
        '
        'cmdDelete
        '
        Me.cmdDelete.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdDelete.Text = "Slet&t"
        Me.cmdDelete.Size = New System.Drawing.Size(65, 25)
        Me.cmdDelete.Location = New System.Drawing.Point(104, 248)
        Me.cmdDelete.TabIndex = 12
        Me.cmdDelete.Visible = False
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.CausesValidation = True
        Me.cmdDelete.Enabled = True
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.TabStop = True
        Me.cmdDelete.Name = "cmdDelete"
        '
        'frm_Worker
        '
        Me.Controls.Add(Frame1)
        Me.Controls.Add(txtPassword)
        Me.Controls.Add(cmdClose)
        Me.Controls.Add(cmdNew)
        Me.Controls.Add(cmdDelete)
        Me.Frame1.Controls.Add(chkNotat)
        Me.Frame1.Controls.Add(txtName)
        Me.Frame1.Controls.Add(txtPhone)
        Me.Frame1.Controls.Add(txtEMail)
        Me.Frame1.Controls.Add(cmdPassword)
        Me.Frame1.Controls.Add(txtStilling)
        Me.Frame1.Controls.Add(Label1)
        Me.Frame1.Controls.Add(Label2)
        Me.Frame1.Controls.Add(Label3)
        Me.Frame1.Controls.Add(Label4)
        Me.Frame1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
