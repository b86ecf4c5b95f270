<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_rFaktLogg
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
	Public WithEvents cboBruker As System.Windows.Forms.ComboBox
	Public WithEvents cmdCancel As System.Windows.Forms.Button
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_rFaktLogg))
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
		Me.cboBruker = New System.Windows.Forms.ComboBox
		Me.cmdCancel = New System.Windows.Forms.Button
		Me.cmdOK = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.optAlle = New System.Windows.Forms.RadioButton
		Me.optBetalt = New System.Windows.Forms.RadioButton
		Me.optUbetalt = New System.Windows.Forms.RadioButton
		Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo
		Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo
		Me.SuspendLayout()
		'
		'cboBruker
		'
		Me.cboBruker.BackColor = System.Drawing.SystemColors.Window
		Me.cboBruker.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboBruker.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboBruker.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboBruker.Location = New System.Drawing.Point(95, 8)
		Me.cboBruker.Name = "cboBruker"
		Me.cboBruker.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboBruker.Size = New System.Drawing.Size(202, 21)
		Me.cboBruker.TabIndex = 4
		'
		'cmdCancel
		'
		Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
		Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdCancel.Location = New System.Drawing.Point(232, 96)
		Me.cmdCancel.Name = "cmdCancel"
		Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdCancel.Size = New System.Drawing.Size(65, 25)
		Me.cmdCancel.TabIndex = 10
		Me.cmdCancel.Text = "&Avbryt"
		Me.cmdCancel.UseVisualStyleBackColor = False
		'
		'cmdOK
		'
		Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOK.Location = New System.Drawing.Point(160, 96)
		Me.cmdOK.Name = "cmdOK"
		Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOK.Size = New System.Drawing.Size(65, 25)
		Me.cmdOK.TabIndex = 9
		Me.cmdOK.Text = "&OK"
		Me.cmdOK.UseVisualStyleBackColor = False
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
		Me.Label1.Text = "Selektering"
		'
		'Label2
		'
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(8, 35)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(81, 17)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "Fra dato"
		'
		'Label3
		'
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(8, 61)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(81, 17)
		Me.Label3.TabIndex = 7
		Me.Label3.Text = "Til dato"
		'
		'optAlle
		'
		Me.optAlle.AutoSize = True
		Me.optAlle.Checked = True
		Me.optAlle.Location = New System.Drawing.Point(95, 6)
		Me.optAlle.Name = "optAlle"
		Me.optAlle.Size = New System.Drawing.Size(42, 17)
		Me.optAlle.TabIndex = 1
		Me.optAlle.TabStop = True
		Me.optAlle.Text = "Alle"
		Me.optAlle.UseVisualStyleBackColor = True
		'
		'optBetalt
		'
		Me.optBetalt.AutoSize = True
		Me.optBetalt.Location = New System.Drawing.Point(148, 6)
		Me.optBetalt.Name = "optBetalt"
		Me.optBetalt.Size = New System.Drawing.Size(52, 17)
		Me.optBetalt.TabIndex = 2
		Me.optBetalt.TabStop = True
		Me.optBetalt.Text = "Betalt"
		Me.optBetalt.UseVisualStyleBackColor = True
		'
		'optUbetalt
		'
		Me.optUbetalt.AutoSize = True
		Me.optUbetalt.Location = New System.Drawing.Point(206, 6)
		Me.optUbetalt.Name = "optUbetalt"
		Me.optUbetalt.Size = New System.Drawing.Size(59, 17)
		Me.optUbetalt.TabIndex = 3
		Me.optUbetalt.TabStop = True
		Me.optUbetalt.Text = "Ubetalt"
		Me.optUbetalt.UseVisualStyleBackColor = True
		'
		'cboTil
		'
		Me.cboTil.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
		Me.cboTil.DropDownCalendar.Name = ""
		Me.cboTil.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
		Me.cboTil.DropDownCalendar.TabIndex = 0
		Me.cboTil.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
		Me.cboTil.Location = New System.Drawing.Point(95, 61)
		Me.cboTil.Name = "cboTil"
		Me.cboTil.Size = New System.Drawing.Size(100, 20)
		Me.cboTil.TabIndex = 8
		'
		'cboFra
		'
		Me.cboFra.DropDownCalendar.Location = New System.Drawing.Point(0, 0)
		Me.cboFra.DropDownCalendar.Name = ""
		Me.cboFra.DropDownCalendar.Size = New System.Drawing.Size(164, 167)
		Me.cboFra.DropDownCalendar.TabIndex = 0
		Me.cboFra.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
		Me.cboFra.Location = New System.Drawing.Point(95, 35)
		Me.cboFra.Name = "cboFra"
		Me.cboFra.Size = New System.Drawing.Size(100, 20)
		Me.cboFra.TabIndex = 6
		'
		'frm_rFaktLogg
		'
		Me.AcceptButton = Me.cmdOK
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(305, 131)
		Me.Controls.Add(Me.cboTil)
		Me.Controls.Add(Me.cboFra)
		Me.Controls.Add(Me.cboBruker)
		Me.Controls.Add(Me.optUbetalt)
		Me.Controls.Add(Me.optBetalt)
		Me.Controls.Add(Me.optAlle)
		Me.Controls.Add(Me.cmdCancel)
		Me.Controls.Add(Me.cmdOK)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.Label2)
		Me.Controls.Add(Me.Label3)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_rFaktLogg"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "Utskrift - Fakturaliste"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Friend WithEvents optAlle As System.Windows.Forms.RadioButton
	Friend WithEvents optBetalt As System.Windows.Forms.RadioButton
	Friend WithEvents optUbetalt As System.Windows.Forms.RadioButton
	Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
#End Region 
End Class
