<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BetalingGiro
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
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents txtHon As System.Windows.Forms.TextBox
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BetalingGiro))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdOK = New System.Windows.Forms.Button()
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.txtHon = New System.Windows.Forms.TextBox()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.optBankgiro = New System.Windows.Forms.RadioButton()
		Me.optPostgiro = New System.Windows.Forms.RadioButton()
		Me.cboDato = New Janus.Windows.CalendarCombo.CalendarCombo()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(126, 62)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 25)
		Me.cmdOK.TabIndex = 4
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(198, 62)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 5
		Me.cmdClose.Text = "&Avbryt"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'txtHon
		'
		Me.txtHon.AcceptsReturn = True
		Me.txtHon.BackColor = System.Drawing.SystemColors.Window
		Me.txtHon.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHon.Location = New System.Drawing.Point(115, 30)
		Me.txtHon.MaxLength = 0
		Me.txtHon.Name = "txtHon"
		Me.txtHon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHon.Size = New System.Drawing.Size(87, 20)
		Me.txtHon.TabIndex = 3
		Me.txtHon.Text = "0,00"
		Me.txtHon.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(115, 14)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(49, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Beløp"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(12, 10)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(97, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Bankdato"
		'
		'optBankgiro
		'
		Me.optBankgiro.AutoSize = True
		Me.optBankgiro.Checked = True
		Me.optBankgiro.Location = New System.Drawing.Point(28, 115)
		Me.optBankgiro.Name = "optBankgiro"
		Me.optBankgiro.Size = New System.Drawing.Size(67, 17)
		Me.optBankgiro.TabIndex = 2
		Me.optBankgiro.TabStop = True
		Me.optBankgiro.Text = "Bankgiro"
		Me.optBankgiro.UseVisualStyleBackColor = True
		'
		'optPostgiro
		'
		Me.optPostgiro.AutoSize = True
		Me.optPostgiro.Location = New System.Drawing.Point(101, 115)
		Me.optPostgiro.Name = "optPostgiro"
		Me.optPostgiro.Size = New System.Drawing.Size(63, 17)
		Me.optPostgiro.TabIndex = 3
		Me.optPostgiro.Text = "Postgiro"
		Me.optPostgiro.UseVisualStyleBackColor = True
		'
		'cboDato
		'
		'
		'
		'
		Me.cboDato.DropDownCalendar.FirstMonth = New Date(2007, 3, 1, 0, 0, 0, 0)
		Me.cboDato.DropDownCalendar.Name = ""
		Me.cboDato.Location = New System.Drawing.Point(12, 29)
		Me.cboDato.Name = "cboDato"
		Me.cboDato.Size = New System.Drawing.Size(97, 20)
		Me.cboDato.TabIndex = 1
		'
		'frm_BetalingGiro
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(275, 99)
		Me.Controls.Add(Me.cboDato)
		Me.Controls.Add(Me.txtHon)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.optPostgiro)
		Me.Controls.Add(Me.optBankgiro)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdClose)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_BetalingGiro"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Betaling av Giro"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents optBankgiro As System.Windows.Forms.RadioButton
	Friend WithEvents optPostgiro As System.Windows.Forms.RadioButton
	Friend WithEvents cboDato As Janus.Windows.CalendarCombo.CalendarCombo
#End Region 
End Class
