Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Password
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
    Public WithEvents _txtPW_2 As System.Windows.Forms.TextBox
    Public WithEvents _txtPW_1 As System.Windows.Forms.TextBox
    Public WithEvents _txtPW_0 As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtPW As Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_Password))
        Me.components = New System.ComponentModel.Container
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me._txtPW_2 = New System.Windows.Forms.TextBox
        Me._txtPW_1 = New System.Windows.Forms.TextBox
        Me._txtPW_0 = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPW = New Microsoft.VisualBasic.Compatibility.VB6.TextBoxArray(components)
        Me.SuspendLayout()
        Me.ToolTip1.Active = True
        CType(Me.txtPW, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Text = "Forandre passord"
        Me.ClientSize = New System.Drawing.Size(216, 120)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.Icon = CType(resources.GetObject("frm_Password.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ControlBox = True
        Me.Enabled = True
        Me.KeyPreview = False
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.HelpButton = False
        Me.WindowState = System.Windows.Forms.FormWindowState.Normal
        Me.Name = "frm_Password"
        Me._txtPW_2.AutoSize = False
        Me._txtPW_2.Size = New System.Drawing.Size(113, 19)
        Me._txtPW_2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPW_2.Location = New System.Drawing.Point(96, 56)
        Me._txtPW_2.MaxLength = 50
        Me._txtPW_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPW_2.TabIndex = 5
        Me._txtPW_2.AcceptsReturn = True
        Me._txtPW_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me._txtPW_2.BackColor = System.Drawing.SystemColors.Window
        Me._txtPW_2.CausesValidation = True
        Me._txtPW_2.Enabled = True
        Me._txtPW_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPW_2.HideSelection = True
        Me._txtPW_2.ReadOnly = False
        Me._txtPW_2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPW_2.MultiLine = False
        Me._txtPW_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPW_2.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me._txtPW_2.TabStop = True
        Me._txtPW_2.Visible = True
        Me._txtPW_2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._txtPW_2.Name = "_txtPW_2"
        Me._txtPW_1.AutoSize = False
        Me._txtPW_1.Size = New System.Drawing.Size(113, 19)
        Me._txtPW_1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPW_1.Location = New System.Drawing.Point(96, 32)
        Me._txtPW_1.MaxLength = 50
        Me._txtPW_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPW_1.TabIndex = 3
        Me._txtPW_1.AcceptsReturn = True
        Me._txtPW_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me._txtPW_1.BackColor = System.Drawing.SystemColors.Window
        Me._txtPW_1.CausesValidation = True
        Me._txtPW_1.Enabled = True
        Me._txtPW_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPW_1.HideSelection = True
        Me._txtPW_1.ReadOnly = False
        Me._txtPW_1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPW_1.MultiLine = False
        Me._txtPW_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPW_1.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me._txtPW_1.TabStop = True
        Me._txtPW_1.Visible = True
        Me._txtPW_1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._txtPW_1.Name = "_txtPW_1"
        Me._txtPW_0.AutoSize = False
        Me._txtPW_0.Size = New System.Drawing.Size(113, 19)
        Me._txtPW_0.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me._txtPW_0.Location = New System.Drawing.Point(96, 8)
        Me._txtPW_0.MaxLength = 50
        Me._txtPW_0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me._txtPW_0.TabIndex = 1
        Me._txtPW_0.AcceptsReturn = True
        Me._txtPW_0.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
        Me._txtPW_0.BackColor = System.Drawing.SystemColors.Window
        Me._txtPW_0.CausesValidation = True
        Me._txtPW_0.Enabled = True
        Me._txtPW_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._txtPW_0.HideSelection = True
        Me._txtPW_0.ReadOnly = False
        Me._txtPW_0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me._txtPW_0.MultiLine = False
        Me._txtPW_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._txtPW_0.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me._txtPW_0.TabStop = True
        Me._txtPW_0.Visible = True
        Me._txtPW_0.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me._txtPW_0.Name = "_txtPW_0"
        Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.Location = New System.Drawing.Point(64, 88)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.CausesValidation = True
        Me.cmdOK.Enabled = True
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.TabStop = True
        Me.cmdOK.Name = "cmdOK"
        Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.Location = New System.Drawing.Point(136, 88)
        Me.cmdClose.TabIndex = 7
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.CausesValidation = True
        Me.cmdClose.Enabled = True
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.TabStop = True
        Me.cmdClose.Name = "cmdClose"
        Me.Label3.Text = "Gjenta passord"
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.Location = New System.Drawing.Point(8, 56)
        Me.Label3.TabIndex = 4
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
        Me.Label2.Text = "Nytt passord"
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.Location = New System.Drawing.Point(8, 32)
        Me.Label2.TabIndex = 2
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
        Me.Label1.Text = "Gammelt passord"
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.TabIndex = 0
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
        Me.Controls.Add(_txtPW_2)
        Me.Controls.Add(_txtPW_1)
        Me.Controls.Add(_txtPW_0)
        Me.Controls.Add(cmdOK)
        Me.Controls.Add(cmdClose)
        Me.Controls.Add(Label3)
        Me.Controls.Add(Label2)
        Me.Controls.Add(Label1)
        Me.txtPW.SetIndex(_txtPW_2, CType(2, Short))
        Me.txtPW.SetIndex(_txtPW_1, CType(1, Short))
        Me.txtPW.SetIndex(_txtPW_0, CType(0, Short))
        CType(Me.txtPW, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region 
End Class
