<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Skrivere
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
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
	Public WithEvents ImageList1 As System.Windows.Forms.ImageList
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents chkVis As System.Windows.Forms.CheckBox
	Public WithEvents chkDialog As System.Windows.Forms.CheckBox
	Public WithEvents txtCopies As System.Windows.Forms.TextBox
	Public WithEvents cboSkuff As System.Windows.Forms.ComboBox
	Public WithEvents cboFormat As System.Windows.Forms.ComboBox
	Public WithEvents cboArk As System.Windows.Forms.ComboBox
	Public WithEvents cboSkriver As System.Windows.Forms.ComboBox
	Public WithEvents Label29 As System.Windows.Forms.Label
	Public WithEvents Label8 As System.Windows.Forms.Label
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame As System.Windows.Forms.GroupBox
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Skrivere))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.ImageList1 = New System.Windows.Forms.ImageList(components)
		Me.cmdClose = New System.Windows.Forms.Button
		Me.Frame = New System.Windows.Forms.GroupBox
		Me.chkVis = New System.Windows.Forms.CheckBox
		Me.chkDialog = New System.Windows.Forms.CheckBox
		Me.txtCopies = New System.Windows.Forms.TextBox
		Me.cboSkuff = New System.Windows.Forms.ComboBox
		Me.cboFormat = New System.Windows.Forms.ComboBox
		Me.cboArk = New System.Windows.Forms.ComboBox
		Me.cboSkriver = New System.Windows.Forms.ComboBox
		Me.Label29 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.lst = New System.Windows.Forms.ListBox
		Me.Frame.SuspendLayout()
		Me.SuspendLayout()
		Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
		Me.ImageList1.TransparentColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.ImageList1.Images.SetKeyName(0, "")
		Me.ImageList1.Images.SetKeyName(1, "")
		Me.ImageList1.Images.SetKeyName(2, "")
		Me.ImageList1.Images.SetKeyName(3, "")
		Me.ImageList1.Images.SetKeyName(4, "")
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(288, 264)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 14
		Me.cmdClose.Text = "&OK"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me.Frame.BackColor = System.Drawing.SystemColors.Control
		Me.Frame.Controls.Add(Me.chkVis)
		Me.Frame.Controls.Add(Me.chkDialog)
		Me.Frame.Controls.Add(Me.txtCopies)
		Me.Frame.Controls.Add(Me.cboSkuff)
		Me.Frame.Controls.Add(Me.cboFormat)
		Me.Frame.Controls.Add(Me.cboArk)
		Me.Frame.Controls.Add(Me.cboSkriver)
		Me.Frame.Controls.Add(Me.Label29)
		Me.Frame.Controls.Add(Me.Label8)
		Me.Frame.Controls.Add(Me.Label9)
		Me.Frame.Controls.Add(Me.Label7)
		Me.Frame.Controls.Add(Me.Label2)
		Me.Frame.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame.Location = New System.Drawing.Point(168, 8)
		Me.Frame.Name = "Frame"
		Me.Frame.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame.Size = New System.Drawing.Size(193, 249)
		Me.Frame.TabIndex = 1
		Me.Frame.TabStop = False
		Me.chkVis.BackColor = System.Drawing.SystemColors.Control
		Me.chkVis.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkVis.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkVis.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkVis.Location = New System.Drawing.Point(55, 168)
		Me.chkVis.Name = "chkVis"
		Me.chkVis.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkVis.Size = New System.Drawing.Size(128, 23)
		Me.chkVis.TabIndex = 13
		Me.chkVis.Text = "Forhåndsvisning"
		Me.chkVis.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkVis.UseVisualStyleBackColor = False
		Me.chkDialog.BackColor = System.Drawing.SystemColors.Control
		Me.chkDialog.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkDialog.Cursor = System.Windows.Forms.Cursors.Default
		Me.chkDialog.ForeColor = System.Drawing.SystemColors.ControlText
		Me.chkDialog.Location = New System.Drawing.Point(55, 144)
		Me.chkDialog.Name = "chkDialog"
		Me.chkDialog.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.chkDialog.Size = New System.Drawing.Size(128, 23)
		Me.chkDialog.TabIndex = 12
		Me.chkDialog.Text = "Vis dialog"
		Me.chkDialog.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkDialog.UseVisualStyleBackColor = False
		Me.txtCopies.AcceptsReturn = True
		Me.txtCopies.BackColor = System.Drawing.SystemColors.Window
		Me.txtCopies.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtCopies.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtCopies.Location = New System.Drawing.Point(8, 144)
		Me.txtCopies.MaxLength = 2
		Me.txtCopies.Name = "txtCopies"
		Me.txtCopies.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtCopies.Size = New System.Drawing.Size(38, 20)
		Me.txtCopies.TabIndex = 11
		Me.txtCopies.Text = "1"
		Me.txtCopies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.cboSkuff.BackColor = System.Drawing.SystemColors.Window
		Me.cboSkuff.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSkuff.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSkuff.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSkuff.Location = New System.Drawing.Point(8, 104)
		Me.cboSkuff.Name = "cboSkuff"
		Me.cboSkuff.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSkuff.Size = New System.Drawing.Size(97, 21)
		Me.cboSkuff.TabIndex = 7
		Me.cboFormat.BackColor = System.Drawing.SystemColors.Window
		Me.cboFormat.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFormat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFormat.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFormat.Location = New System.Drawing.Point(108, 104)
		Me.cboFormat.Name = "cboFormat"
		Me.cboFormat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFormat.Size = New System.Drawing.Size(80, 21)
		Me.cboFormat.TabIndex = 9
		Me.cboArk.BackColor = System.Drawing.SystemColors.Window
		Me.cboArk.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboArk.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboArk.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboArk.Location = New System.Drawing.Point(8, 64)
		Me.cboArk.Name = "cboArk"
		Me.cboArk.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboArk.Size = New System.Drawing.Size(179, 21)
		Me.cboArk.TabIndex = 5
		Me.cboSkriver.BackColor = System.Drawing.SystemColors.Window
		Me.cboSkriver.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboSkriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboSkriver.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboSkriver.Location = New System.Drawing.Point(8, 24)
		Me.cboSkriver.Name = "cboSkriver"
		Me.cboSkriver.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboSkriver.Size = New System.Drawing.Size(179, 21)
		Me.cboSkriver.TabIndex = 3
		Me.Label29.BackColor = System.Drawing.SystemColors.Control
		Me.Label29.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label29.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label29.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label29.Location = New System.Drawing.Point(8, 128)
		Me.Label29.Name = "Label29"
		Me.Label29.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label29.Size = New System.Drawing.Size(41, 17)
		Me.Label29.TabIndex = 10
		Me.Label29.Text = "Kopier"
		Me.Label8.BackColor = System.Drawing.SystemColors.Control
		Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label8.Location = New System.Drawing.Point(8, 88)
		Me.Label8.Name = "Label8"
		Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label8.Size = New System.Drawing.Size(85, 17)
		Me.Label8.TabIndex = 6
		Me.Label8.Text = "Skuff"
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(108, 88)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(65, 17)
		Me.Label9.TabIndex = 8
		Me.Label9.Text = "Format"
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(8, 48)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(149, 17)
		Me.Label7.TabIndex = 4
		Me.Label7.Text = "Papirstørrelse"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 8)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Skriver"
		Me.lst.FormattingEnabled = True
		Me.lst.Location = New System.Drawing.Point(12, 12)
		Me.lst.Name = "lst"
		Me.lst.Size = New System.Drawing.Size(146, 251)
		Me.lst.TabIndex = 15
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(374, 296)
		Me.Controls.Add(Me.lst)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.Frame)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_Skrivere"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Skriveroppsett"
		Me.Frame.ResumeLayout(False)
		Me.Frame.PerformLayout()
		Me.ResumeLayout(False)

	End Sub
	Friend WithEvents lst As System.Windows.Forms.ListBox
#End Region 
End Class
