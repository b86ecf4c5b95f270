<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatTann4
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
	Public WithEvents txtNotat As System.Windows.Forms.TextBox
	Public WithEvents cboStasjon As System.Windows.Forms.ComboBox
	Public WithEvents cboKode As System.Windows.Forms.ComboBox
	Public WithEvents cboFarge As System.Windows.Forms.ComboBox
	Public WithEvents txtTekst As System.Windows.Forms.TextBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim CalendarCombo_DateButton1 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim CalendarCombo_DateButton2 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim CalendarCombo_DateButton3 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim CalendarCombo_DateButton4 As Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton = New Infragistics.Win.UltraWinSchedule.CalendarCombo.DateButton
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatTann4))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdOK = New System.Windows.Forms.Button
		Me.cmdClose = New System.Windows.Forms.Button
		Me.txtNotat = New System.Windows.Forms.TextBox
		Me.cboStasjon = New System.Windows.Forms.ComboBox
		Me.cboKode = New System.Windows.Forms.ComboBox
		Me.cboFarge = New System.Windows.Forms.ComboBox
		Me.txtTekst = New System.Windows.Forms.TextBox
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.optLager = New System.Windows.Forms.RadioButton
		Me.optAapen = New System.Windows.Forms.RadioButton
		Me.optTom = New System.Windows.Forms.RadioButton
		Me.cboLager = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		Me.cboAapnet = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		Me.cboTom = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		Me.cboHold = New Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
		CType(Me.cboLager, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboAapnet, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboTom, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.cboHold, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(168, 284)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 25)
		Me.cmdOK.TabIndex = 18
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(240, 284)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 19
		Me.cmdClose.Text = "&Avbryt"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'txtNotat
		'
		Me.txtNotat.AcceptsReturn = True
		Me.txtNotat.BackColor = System.Drawing.SystemColors.Window
		Me.txtNotat.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtNotat.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtNotat.Location = New System.Drawing.Point(96, 228)
		Me.txtNotat.MaxLength = 0
		Me.txtNotat.Multiline = True
		Me.txtNotat.Name = "txtNotat"
		Me.txtNotat.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtNotat.Size = New System.Drawing.Size(217, 49)
		Me.txtNotat.TabIndex = 17
		'
		'cboStasjon
		'
		Me.cboStasjon.BackColor = System.Drawing.SystemColors.Window
		Me.cboStasjon.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboStasjon.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboStasjon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboStasjon.Location = New System.Drawing.Point(96, 196)
		Me.cboStasjon.Name = "cboStasjon"
		Me.cboStasjon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboStasjon.Size = New System.Drawing.Size(129, 21)
		Me.cboStasjon.TabIndex = 15
		'
		'cboKode
		'
		Me.cboKode.BackColor = System.Drawing.SystemColors.Window
		Me.cboKode.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboKode.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboKode.Location = New System.Drawing.Point(232, 40)
		Me.cboKode.Name = "cboKode"
		Me.cboKode.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboKode.Size = New System.Drawing.Size(91, 21)
		Me.cboKode.TabIndex = 4
		Me.cboKode.Text = "cboKode"
		'
		'cboFarge
		'
		Me.cboFarge.BackColor = System.Drawing.SystemColors.Window
		Me.cboFarge.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboFarge.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboFarge.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboFarge.Location = New System.Drawing.Point(96, 40)
		Me.cboFarge.Name = "cboFarge"
		Me.cboFarge.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboFarge.Size = New System.Drawing.Size(129, 21)
		Me.cboFarge.TabIndex = 3
		'
		'txtTekst
		'
		Me.txtTekst.AcceptsReturn = True
		Me.txtTekst.BackColor = System.Drawing.SystemColors.Window
		Me.txtTekst.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtTekst.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtTekst.Location = New System.Drawing.Point(96, 8)
		Me.txtTekst.MaxLength = 15
		Me.txtTekst.Name = "txtTekst"
		Me.txtTekst.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtTekst.Size = New System.Drawing.Size(81, 20)
		Me.txtTekst.TabIndex = 1
		'
		'Label6
		'
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(8, 228)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(81, 17)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "Notat"
		'
		'Label5
		'
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(8, 164)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(81, 17)
		Me.Label5.TabIndex = 12
		Me.Label5.Text = "Holdbar til"
		'
		'Label4
		'
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(8, 196)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(81, 17)
		Me.Label4.TabIndex = 14
		Me.Label4.Text = "Avdeling"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 72)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(81, 17)
		Me.Label3.TabIndex = 5
		Me.Label3.Text = "Status"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 40)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 17)
		Me.Label2.TabIndex = 2
		Me.Label2.Text = "Farge"
		'
		'Label1
		'
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(8, 8)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(81, 17)
		Me.Label1.TabIndex = 0
		Me.Label1.Text = "Batch nr"
		'
		'optLager
		'
		Me.optLager.AutoSize = True
		Me.optLager.Checked = True
		Me.optLager.Location = New System.Drawing.Point(96, 74)
		Me.optLager.Name = "optLager"
		Me.optLager.Size = New System.Drawing.Size(66, 17)
		Me.optLager.TabIndex = 6
		Me.optLager.TabStop = True
		Me.optLager.Text = "Til Lager"
		Me.optLager.UseVisualStyleBackColor = True
		'
		'optAapen
		'
		Me.optAapen.AutoSize = True
		Me.optAapen.Location = New System.Drawing.Point(95, 101)
		Me.optAapen.Name = "optAapen"
		Me.optAapen.Size = New System.Drawing.Size(53, 17)
		Me.optAapen.TabIndex = 8
		Me.optAapen.Text = "Åpnet"
		Me.optAapen.UseVisualStyleBackColor = True
		'
		'optTom
		'
		Me.optTom.AutoSize = True
		Me.optTom.Location = New System.Drawing.Point(95, 128)
		Me.optTom.Name = "optTom"
		Me.optTom.Size = New System.Drawing.Size(58, 17)
		Me.optTom.TabIndex = 10
		Me.optTom.Text = "Lukket"
		Me.optTom.UseVisualStyleBackColor = True
		'
		'cboLager
		'
		Me.cboLager.BackColor = System.Drawing.SystemColors.Window
		Me.cboLager.DateButtons.Add(CalendarCombo_DateButton1)
		Me.cboLager.Location = New System.Drawing.Point(232, 74)
		Me.cboLager.Name = "cboLager"
		Me.cboLager.NonAutoSizeHeight = 21
		Me.cboLager.Size = New System.Drawing.Size(89, 21)
		Me.cboLager.TabIndex = 7
		Me.cboLager.Value = New Date(2006, 9, 19, 0, 0, 0, 0)
		Me.cboLager.WeekNumbersVisible = True
		'
		'cboAapnet
		'
		Me.cboAapnet.BackColor = System.Drawing.SystemColors.Window
		Me.cboAapnet.DateButtons.Add(CalendarCombo_DateButton2)
		Me.cboAapnet.Location = New System.Drawing.Point(232, 101)
		Me.cboAapnet.Name = "cboAapnet"
		Me.cboAapnet.NonAutoSizeHeight = 21
		Me.cboAapnet.Size = New System.Drawing.Size(89, 21)
		Me.cboAapnet.TabIndex = 9
		Me.cboAapnet.Value = New Date(2006, 9, 19, 0, 0, 0, 0)
		Me.cboAapnet.WeekNumbersVisible = True
		'
		'cboTom
		'
		Me.cboTom.BackColor = System.Drawing.SystemColors.Window
		Me.cboTom.DateButtons.Add(CalendarCombo_DateButton3)
		Me.cboTom.Location = New System.Drawing.Point(232, 128)
		Me.cboTom.Name = "cboTom"
		Me.cboTom.NonAutoSizeHeight = 21
		Me.cboTom.Size = New System.Drawing.Size(89, 21)
		Me.cboTom.TabIndex = 11
		Me.cboTom.Value = New Date(2006, 9, 19, 0, 0, 0, 0)
		Me.cboTom.WeekNumbersVisible = True
		'
		'cboHold
		'
		Me.cboHold.BackColor = System.Drawing.SystemColors.Window
		Me.cboHold.DateButtons.Add(CalendarCombo_DateButton4)
		Me.cboHold.Location = New System.Drawing.Point(96, 160)
		Me.cboHold.Name = "cboHold"
		Me.cboHold.NonAutoSizeHeight = 21
		Me.cboHold.Size = New System.Drawing.Size(89, 21)
		Me.cboHold.TabIndex = 13
		Me.cboHold.Value = New Date(2006, 9, 19, 0, 0, 0, 0)
		'
		'frm_MatTann4
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(329, 316)
		Me.Controls.Add(Me.cboHold)
		Me.Controls.Add(Me.cboTom)
		Me.Controls.Add(Me.cboAapnet)
		Me.Controls.Add(Me.cboLager)
		Me.Controls.Add(Me.optTom)
		Me.Controls.Add(Me.optAapen)
		Me.Controls.Add(Me.optLager)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.txtNotat)
		Me.Controls.Add(Me.cboStasjon)
		Me.Controls.Add(Me.cboKode)
		Me.Controls.Add(Me.cboFarge)
		Me.Controls.Add(Me.txtTekst)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label5)
		Me.Controls.Add(Me.Label4)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label1)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_MatTann4"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Endre batch"
		CType(Me.cboLager, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboAapnet, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboTom, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.cboHold, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents optLager As System.Windows.Forms.RadioButton
	Friend WithEvents optAapen As System.Windows.Forms.RadioButton
	Friend WithEvents optTom As System.Windows.Forms.RadioButton
	Friend WithEvents cboLager As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents cboAapnet As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents cboTom As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
	Friend WithEvents cboHold As Infragistics.Win.UltraWinSchedule.UltraCalendarCombo
#End Region 
End Class
