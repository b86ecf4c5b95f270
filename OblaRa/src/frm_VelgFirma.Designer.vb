<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_VelgFirma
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
	Public WithEvents lstFirma As System.Windows.Forms.ListBox
	Public WithEvents txtID As System.Windows.Forms.TextBox
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frm_VelgFirma))
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.lstFirma = New System.Windows.Forms.ListBox
		Me.txtID = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		Me.ToolTip1.Active = True
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Text = "Velg firma for jobb"
		Me.ClientSize = New System.Drawing.Size(314, 352)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.Icon = CType(resources.GetObject("frm_VelgFirma.Icon"), System.Drawing.Icon)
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
		Me.Name = "frm_VelgFirma"
		Me.lstFirma.Size = New System.Drawing.Size(297, 267)
		Me.lstFirma.Location = New System.Drawing.Point(8, 32)
		Me.lstFirma.TabIndex = 1
		Me.ToolTip1.SetToolTip(Me.lstFirma, "Dobbel-klikk for å velge en kontakt.")
		Me.lstFirma.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lstFirma.BackColor = System.Drawing.SystemColors.Window
		Me.lstFirma.CausesValidation = True
		Me.lstFirma.Enabled = True
		Me.lstFirma.ForeColor = System.Drawing.SystemColors.WindowText
		Me.lstFirma.IntegralHeight = True
		Me.lstFirma.Cursor = System.Windows.Forms.Cursors.Default
		Me.lstFirma.SelectionMode = System.Windows.Forms.SelectionMode.One
		Me.lstFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lstFirma.Sorted = False
		Me.lstFirma.TabStop = True
		Me.lstFirma.Visible = True
		Me.lstFirma.MultiColumn = False
		Me.lstFirma.Name = "lstFirma"
		Me.txtID.AutoSize = False
		Me.txtID.Size = New System.Drawing.Size(25, 19)
		Me.txtID.Location = New System.Drawing.Point(8, 328)
		Me.txtID.TabIndex = 3
		Me.txtID.Text = "0"
		Me.txtID.Visible = False
		Me.txtID.AcceptsReturn = True
		Me.txtID.TextAlign = System.Windows.Forms.HorizontalAlignment.Left
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.CausesValidation = True
		Me.txtID.Enabled = True
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.HideSelection = True
		Me.txtID.ReadOnly = False
		Me.txtID.MaxLength = 0
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.Multiline = False
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.ScrollBars = System.Windows.Forms.ScrollBars.None
		Me.txtID.TabStop = True
		Me.txtID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.txtID.Name = "txtID"
		Me.cmdClose.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cmdClose.Text = "&Lukk"
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.Location = New System.Drawing.Point(232, 320)
		Me.cmdClose.TabIndex = 2
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.CausesValidation = True
		Me.cmdClose.Enabled = True
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.TabStop = True
		Me.cmdClose.Name = "cmdClose"
		Me.Label1.Text = "Dobbel-klikk på ønsket kontakt"
		Me.Label1.Size = New System.Drawing.Size(217, 17)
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
		Me.Controls.Add(lstFirma)
		Me.Controls.Add(txtID)
		Me.Controls.Add(cmdClose)
		Me.Controls.Add(Label1)
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region 
End Class
