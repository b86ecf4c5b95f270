<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AvviksBesk2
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
	Public WithEvents txtTekst As System.Windows.Forms.TextBox
	Public WithEvents txtNotater As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_AvviksBesk2))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.txtTekst = New System.Windows.Forms.TextBox
		Me.txtNotater = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "Endre avviksbeskrivelse"
		Me.ClientSize = New System.Drawing.Size(312, 213)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Icon = CType(resources.GetObject("frm_AvviksBesk2.Icon"), System.Drawing.Icon)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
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
		Me.Name = "frm_AvviksBesk2"
		Me.txtTekst.AutoSize = False
		Me.txtTekst.Size = New System.Drawing.Size(209, 19)
		Me.txtTekst.Location = New System.Drawing.Point(96, 8)
		Me.txtTekst.MaxLength = 100
		Me.txtTekst.TabIndex = 1
		Me.txtTekst.AcceptsReturn = True
		Me.txtTekst.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtTekst.BackColor = System.Drawing.SystemColors.Window
		Me.txtTekst.CausesValidation = True
		Me.txtTekst.Enabled = True
		Me.txtTekst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTekst.HideSelection = True
		Me.txtTekst.ReadOnly = False
		Me.txtTekst.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTekst.MultiLine = False
		Me.txtTekst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTekst.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtTekst.TabStop = True
		Me.txtTekst.Visible = True
		Me.txtTekst.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtTekst.Name = "txtTekst"
		Me.txtNotater.AutoSize = False
		Me.txtNotater.Size = New System.Drawing.Size(209, 145)
		Me.txtNotater.Location = New System.Drawing.Point(96, 32)
		Me.txtNotater.Multiline = True
		Me.txtNotater.TabIndex = 3
		Me.txtNotater.AcceptsReturn = True
		Me.txtNotater.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtNotater.BackColor = System.Drawing.SystemColors.Window
		Me.txtNotater.CausesValidation = True
		Me.txtNotater.Enabled = True
		Me.txtNotater.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNotater.HideSelection = True
		Me.txtNotater.ReadOnly = False
		Me.txtNotater.MaxLength = 0
		Me.txtNotater.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNotater.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNotater.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtNotater.TabStop = True
		Me.txtNotater.Visible = True
		Me.txtNotater.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtNotater.Name = "txtNotater"
		Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdClose.Text = "&Avbryt"
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.Location = New System.Drawing.Point(240, 184)
		Me.cmdClose.TabIndex = 5
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.CausesValidation = True
		Me.cmdClose.Enabled = True
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.TabStop = True
		Me.cmdClose.Name = "cmdClose"
		Me.cmdOK.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.Size = New System.Drawing.Size(65, 25)
		Me.cmdOK.Location = New System.Drawing.Point(168, 184)
		Me.cmdOK.TabIndex = 4
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.CausesValidation = True
		Me.cmdOK.Enabled = True
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.TabStop = True
		Me.cmdOK.Name = "cmdOK"
		Me.Label2.Text = "Beskrivelse"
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
		Me.Label1.Text = "Avviksbeskrivelse"
		Me.Label1.Size = New System.Drawing.Size(89, 17)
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
		Me.Controls.Add(txtTekst)
		Me.Controls.Add(txtNotater)
		Me.Controls.Add(cmdClose)
		Me.Controls.Add(cmdOK)
		Me.Controls.Add(Label2)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
