<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatVelg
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
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatVelg))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.Grid = New AxGridEX20.AxGridEX
		Me.cboGruppe = New System.Windows.Forms.ComboBox
		Me.Label1 = New System.Windows.Forms.Label
		Me.txtID = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdSelect = New System.Windows.Forms.Button
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		Me.Grid.Enabled = True
		Me.Grid.Location = New System.Drawing.Point(12, 37)
		Me.Grid.Name = "Grid"
		Me.Grid.OcxState = CType(resources.GetObject("Grid.OcxState"), System.Windows.Forms.AxHost.State)
		Me.Grid.Size = New System.Drawing.Size(408, 194)
		Me.Grid.TabIndex = 22
		Me.cboGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGruppe.FormattingEnabled = True
		Me.cboGruppe.Location = New System.Drawing.Point(63, 11)
		Me.cboGruppe.Name = "cboGruppe"
		Me.cboGruppe.Size = New System.Drawing.Size(121, 21)
		Me.cboGruppe.TabIndex = 21
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 11)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(45, 13)
		Me.Label1.TabIndex = 20
		Me.Label1.Text = "Gruppe:"
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.Location = New System.Drawing.Point(15, 237)
		Me.txtID.MaxLength = 0
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(25, 20)
		Me.txtID.TabIndex = 17
		Me.txtID.Text = "0"
		Me.txtID.Visible = False
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(355, 237)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 19
		Me.cmdClose.Text = "&Avbryt"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me.cmdSelect.BackColor = System.Drawing.SystemColors.Control
		Me.cmdSelect.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdSelect.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdSelect.Location = New System.Drawing.Point(284, 237)
		Me.cmdSelect.Name = "cmdSelect"
		Me.cmdSelect.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdSelect.Size = New System.Drawing.Size(65, 25)
		Me.cmdSelect.TabIndex = 18
		Me.cmdSelect.Text = "&Velg"
		Me.cmdSelect.UseVisualStyleBackColor = False
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(435, 267)
		Me.Controls.Add(Me.Grid)
		Me.Controls.Add(Me.cboGruppe)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.txtID)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.cmdSelect)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "frm_MatVelg"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Velg materiale"
		CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Public WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Grid As AxGridEX20.AxGridEX
    Friend WithEvents cboGruppe As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdSelect As System.Windows.Forms.Button
#End Region 
End Class
