Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_NyFaktura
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
	Public WithEvents chkNota As System.Windows.Forms.CheckBox
	Public WithEvents optBet0 As System.Windows.Forms.RadioButton
	Public WithEvents optBet1 As System.Windows.Forms.RadioButton
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdFakturer As System.Windows.Forms.Button
	Public WithEvents txtSum As System.Windows.Forms.TextBox
	Public WithEvents JGrid As AxGridEX20.AxGridEX
	Public WithEvents lblSum As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NyFaktura))
        Me.cmdFakturer = New System.Windows.Forms.Button()
        Me.chkNota = New System.Windows.Forms.CheckBox()
        Me.optBet0 = New System.Windows.Forms.RadioButton()
        Me.optBet1 = New System.Windows.Forms.RadioButton()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.txtSum = New System.Windows.Forms.TextBox()
        Me.JGrid = New AxGridEX20.AxGridEX()
        Me.lblSum = New System.Windows.Forms.Label()
        Me.chkArbBesk = New System.Windows.Forms.CheckBox()
        DirectCast(Me.JGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdFakturer
        '
        Me.cmdFakturer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdFakturer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdFakturer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdFakturer.Location = New System.Drawing.Point(441, 320)
        Me.cmdFakturer.Name = "cmdFakturer"
        Me.cmdFakturer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdFakturer.Size = New System.Drawing.Size(65, 25)
        Me.cmdFakturer.TabIndex = 7
        Me.cmdFakturer.Text = "&Fakturer"
        Me.cmdFakturer.UseVisualStyleBackColor = False
        '
        'chkNota
        '
        Me.chkNota.BackColor = System.Drawing.SystemColors.Control
        Me.chkNota.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkNota.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkNota.Location = New System.Drawing.Point(8, 312)
        Me.chkNota.Name = "chkNota"
        Me.chkNota.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkNota.Size = New System.Drawing.Size(161, 17)
        Me.chkNota.TabIndex = 2
        Me.chkNota.Text = "Skriv Nota/pakkseddel"
        Me.chkNota.UseVisualStyleBackColor = False
        Me.chkNota.Visible = False
        '
        'optBet0
        '
        Me.optBet0.BackColor = System.Drawing.SystemColors.Control
        Me.optBet0.Checked = True
        Me.optBet0.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBet0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBet0.Location = New System.Drawing.Point(264, 320)
        Me.optBet0.Name = "optBet0"
        Me.optBet0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBet0.Size = New System.Drawing.Size(81, 17)
        Me.optBet0.TabIndex = 5
        Me.optBet0.TabStop = True
        Me.optBet0.Text = "&Kontant"
        Me.optBet0.UseVisualStyleBackColor = False
        '
        'optBet1
        '
        Me.optBet1.BackColor = System.Drawing.SystemColors.Control
        Me.optBet1.Cursor = System.Windows.Forms.Cursors.Default
        Me.optBet1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.optBet1.Location = New System.Drawing.Point(352, 320)
        Me.optBet1.Name = "optBet1"
        Me.optBet1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.optBet1.Size = New System.Drawing.Size(81, 17)
        Me.optBet1.TabIndex = 6
        Me.optBet1.TabStop = True
        Me.optBet1.Text = "&Bank/Kort"
        Me.optBet1.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(512, 320)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'txtSum
        '
        Me.txtSum.AcceptsReturn = True
        Me.txtSum.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtSum.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSum.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSum.Location = New System.Drawing.Point(496, 288)
        Me.txtSum.MaxLength = 0
        Me.txtSum.Name = "txtSum"
        Me.txtSum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSum.Size = New System.Drawing.Size(65, 20)
        Me.txtSum.TabIndex = 4
        Me.txtSum.Text = "0,00"
        Me.txtSum.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'JGrid
        '
        Me.JGrid.Enabled = True
        Me.JGrid.Location = New System.Drawing.Point(8, 8)
        Me.JGrid.Name = "JGrid"
        Me.JGrid.OcxState = CType(resources.GetObject("JGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.JGrid.Size = New System.Drawing.Size(577, 273)
        Me.JGrid.TabIndex = 0
        '
        'lblSum
        '
        Me.lblSum.BackColor = System.Drawing.SystemColors.Control
        Me.lblSum.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSum.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSum.Location = New System.Drawing.Point(352, 288)
        Me.lblSum.Name = "lblSum"
        Me.lblSum.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSum.Size = New System.Drawing.Size(137, 17)
        Me.lblSum.TabIndex = 3
        Me.lblSum.Text = "Sum linjer som faktureres"
        '
        'chkArbBesk
        '
        Me.chkArbBesk.AutoSize = True
        Me.chkArbBesk.Location = New System.Drawing.Point(8, 287)
        Me.chkArbBesk.Name = "chkArbBesk"
        Me.chkArbBesk.Size = New System.Drawing.Size(152, 17)
        Me.chkArbBesk.TabIndex = 1
        Me.chkArbBesk.Text = "Skriv ut arbeidsbeskrivelse"
        Me.chkArbBesk.UseVisualStyleBackColor = True
        '
        'frm_NyFaktura
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(592, 350)
        Me.Controls.Add(Me.chkArbBesk)
        Me.Controls.Add(Me.chkNota)
        Me.Controls.Add(Me.optBet0)
        Me.Controls.Add(Me.optBet1)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdFakturer)
        Me.Controls.Add(Me.txtSum)
        Me.Controls.Add(Me.JGrid)
        Me.Controls.Add(Me.lblSum)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_NyFaktura"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ny Faktura"
        DirectCast(Me.JGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkArbBesk As System.Windows.Forms.CheckBox
#End Region 
End Class
