<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AvvikReg
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.optIntern = New Janus.Windows.EditControls.UIRadioButton
        Me.optEkstern = New Janus.Windows.EditControls.UIRadioButton
        Me.optKunde = New Janus.Windows.EditControls.UIRadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboBeh = New System.Windows.Forms.ComboBox
        Me.cboAvd = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboAvvik = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAarsak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtTiltak = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.chkGodkjent = New Janus.Windows.EditControls.UICheckBox
        Me.chkReparasjon = New Janus.Windows.EditControls.UICheckBox
        Me.chkVrakes = New Janus.Windows.EditControls.UICheckBox
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
        Me.UiGroupBox3 = New Janus.Windows.EditControls.UIGroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboGodkjent = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboBesluttet = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtTimer = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtHon = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.UiGroupBox4 = New Janus.Windows.EditControls.UIGroupBox
        Me.cmdCancel = New Janus.Windows.EditControls.UIButton
        Me.cmdOK = New Janus.Windows.EditControls.UIButton
        Me.Label13 = New System.Windows.Forms.Label
        Me.optNei = New Janus.Windows.EditControls.UIRadioButton
        Me.optSkriftlig = New Janus.Windows.EditControls.UIRadioButton
        Me.optMuntlig = New Janus.Windows.EditControls.UIRadioButton
        Me.UiGroupBox5 = New Janus.Windows.EditControls.UIGroupBox
        Me.cboDato = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cboTidsfrist = New Janus.Windows.CalendarCombo.CalendarCombo
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox3.SuspendLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox4.SuspendLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'optIntern
        '
        Me.optIntern.Location = New System.Drawing.Point(12, 12)
        Me.optIntern.Name = "optIntern"
        Me.optIntern.Size = New System.Drawing.Size(104, 23)
        Me.optIntern.TabIndex = 0
        Me.optIntern.Text = "Internfeil"
        '
        'optEkstern
        '
        Me.optEkstern.Location = New System.Drawing.Point(122, 12)
        Me.optEkstern.Name = "optEkstern"
        Me.optEkstern.Size = New System.Drawing.Size(104, 23)
        Me.optEkstern.TabIndex = 1
        Me.optEkstern.Text = "Eksternfeil"
        '
        'optKunde
        '
        Me.optKunde.Location = New System.Drawing.Point(232, 12)
        Me.optKunde.Name = "optKunde"
        Me.optKunde.Size = New System.Drawing.Size(104, 23)
        Me.optKunde.TabIndex = 2
        Me.optKunde.Text = "Kundeklage"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fyllt ut av"
        '
        'cboBeh
        '
        Me.cboBeh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBeh.FormattingEnabled = True
        Me.cboBeh.Location = New System.Drawing.Point(6, 26)
        Me.cboBeh.Name = "cboBeh"
        Me.cboBeh.Size = New System.Drawing.Size(173, 21)
        Me.cboBeh.TabIndex = 1
        '
        'cboAvd
        '
        Me.cboAvd.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvd.FormattingEnabled = True
        Me.cboAvd.Location = New System.Drawing.Point(185, 26)
        Me.cboAvd.Name = "cboAvd"
        Me.cboAvd.Size = New System.Drawing.Size(173, 21)
        Me.cboAvd.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(182, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Avdeling"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(361, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Dato"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 59)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(34, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Avvik"
        '
        'cboAvvik
        '
        Me.cboAvvik.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvvik.FormattingEnabled = True
        Me.cboAvvik.Location = New System.Drawing.Point(6, 75)
        Me.cboAvvik.Name = "cboAvvik"
        Me.cboAvvik.Size = New System.Drawing.Size(452, 21)
        Me.cboAvvik.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 109)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Årsak"
        '
        'txtAarsak
        '
        Me.txtAarsak.Location = New System.Drawing.Point(6, 125)
        Me.txtAarsak.Multiline = True
        Me.txtAarsak.Name = "txtAarsak"
        Me.txtAarsak.Size = New System.Drawing.Size(452, 40)
        Me.txtAarsak.TabIndex = 9
        Me.txtAarsak.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'txtTiltak
        '
        Me.txtTiltak.Location = New System.Drawing.Point(6, 193)
        Me.txtTiltak.Multiline = True
        Me.txtTiltak.Name = "txtTiltak"
        Me.txtTiltak.Size = New System.Drawing.Size(452, 40)
        Me.txtTiltak.TabIndex = 11
        Me.txtTiltak.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 177)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(33, 13)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Tiltak"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.cboDato)
        Me.UiGroupBox1.Controls.Add(Me.cboBeh)
        Me.UiGroupBox1.Controls.Add(Me.cboAvd)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.txtTiltak)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.txtAarsak)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.cboAvvik)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(465, 239)
        Me.UiGroupBox1.TabIndex = 3
        '
        'chkGodkjent
        '
        Me.chkGodkjent.Location = New System.Drawing.Point(6, 12)
        Me.chkGodkjent.Name = "chkGodkjent"
        Me.chkGodkjent.Size = New System.Drawing.Size(185, 23)
        Me.chkGodkjent.TabIndex = 0
        Me.chkGodkjent.Text = "Godkjent med avvikstillatelse"
        '
        'chkReparasjon
        '
        Me.chkReparasjon.Location = New System.Drawing.Point(6, 41)
        Me.chkReparasjon.Name = "chkReparasjon"
        Me.chkReparasjon.Size = New System.Drawing.Size(185, 23)
        Me.chkReparasjon.TabIndex = 1
        Me.chkReparasjon.Text = "Må repareres/rettes opp"
        '
        'chkVrakes
        '
        Me.chkVrakes.Location = New System.Drawing.Point(6, 70)
        Me.chkVrakes.Name = "chkVrakes"
        Me.chkVrakes.Size = New System.Drawing.Size(185, 23)
        Me.chkVrakes.TabIndex = 2
        Me.chkVrakes.Text = "Vrakes/må gjøres om igjen"
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.Controls.Add(Me.chkGodkjent)
        Me.UiGroupBox2.Controls.Add(Me.chkVrakes)
        Me.UiGroupBox2.Controls.Add(Me.chkReparasjon)
        Me.UiGroupBox2.Location = New System.Drawing.Point(12, 274)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(214, 107)
        Me.UiGroupBox2.TabIndex = 4
        '
        'UiGroupBox3
        '
        Me.UiGroupBox3.Controls.Add(Me.cboTidsfrist)
        Me.UiGroupBox3.Controls.Add(Me.Label9)
        Me.UiGroupBox3.Controls.Add(Me.cboGodkjent)
        Me.UiGroupBox3.Controls.Add(Me.Label8)
        Me.UiGroupBox3.Controls.Add(Me.cboBesluttet)
        Me.UiGroupBox3.Controls.Add(Me.Label7)
        Me.UiGroupBox3.Location = New System.Drawing.Point(232, 274)
        Me.UiGroupBox3.Name = "UiGroupBox3"
        Me.UiGroupBox3.Size = New System.Drawing.Size(245, 107)
        Me.UiGroupBox3.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Tidsfrist"
        '
        'cboGodkjent
        '
        Me.cboGodkjent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGodkjent.FormattingEnabled = True
        Me.cboGodkjent.Location = New System.Drawing.Point(72, 43)
        Me.cboGodkjent.Name = "cboGodkjent"
        Me.cboGodkjent.Size = New System.Drawing.Size(166, 21)
        Me.cboGodkjent.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Godkjent av"
        '
        'cboBesluttet
        '
        Me.cboBesluttet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBesluttet.FormattingEnabled = True
        Me.cboBesluttet.Location = New System.Drawing.Point(72, 9)
        Me.cboBesluttet.Name = "cboBesluttet"
        Me.cboBesluttet.Size = New System.Drawing.Size(166, 21)
        Me.cboBesluttet.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 12)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(63, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Besluttet av"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 14)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(124, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Omarbeidningskostnader"
        '
        'txtTimer
        '
        Me.txtTimer.Location = New System.Drawing.Point(133, 14)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.Size = New System.Drawing.Size(75, 20)
        Me.txtTimer.TabIndex = 1
        Me.txtTimer.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(209, 14)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "(antall timer)"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(364, 14)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "(kroner)"
        '
        'txtHon
        '
        Me.txtHon.Location = New System.Drawing.Point(288, 14)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.Size = New System.Drawing.Size(75, 20)
        Me.txtHon.TabIndex = 3
        Me.txtHon.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'UiGroupBox4
        '
        Me.UiGroupBox4.Controls.Add(Me.txtTimer)
        Me.UiGroupBox4.Controls.Add(Me.Label10)
        Me.UiGroupBox4.Controls.Add(Me.Label12)
        Me.UiGroupBox4.Controls.Add(Me.txtHon)
        Me.UiGroupBox4.Controls.Add(Me.Label11)
        Me.UiGroupBox4.Location = New System.Drawing.Point(12, 382)
        Me.UiGroupBox4.Name = "UiGroupBox4"
        Me.UiGroupBox4.Size = New System.Drawing.Size(465, 42)
        Me.UiGroupBox4.TabIndex = 6
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(402, 477)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "&Avbryt"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(321, 477)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 8
        Me.cmdOK.Text = "&OK"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(3, 18)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(107, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Tannlege er informert"
        '
        'optNei
        '
        Me.optNei.Location = New System.Drawing.Point(353, 18)
        Me.optNei.Name = "optNei"
        Me.optNei.Size = New System.Drawing.Size(61, 23)
        Me.optNei.TabIndex = 3
        Me.optNei.Text = "Nei"
        '
        'optSkriftlig
        '
        Me.optSkriftlig.Location = New System.Drawing.Point(133, 18)
        Me.optSkriftlig.Name = "optSkriftlig"
        Me.optSkriftlig.Size = New System.Drawing.Size(104, 23)
        Me.optSkriftlig.TabIndex = 1
        Me.optSkriftlig.Text = "Ja, skriftlig"
        '
        'optMuntlig
        '
        Me.optMuntlig.Location = New System.Drawing.Point(243, 18)
        Me.optMuntlig.Name = "optMuntlig"
        Me.optMuntlig.Size = New System.Drawing.Size(104, 23)
        Me.optMuntlig.TabIndex = 2
        Me.optMuntlig.Text = "Ja, muntlig"
        '
        'UiGroupBox5
        '
        Me.UiGroupBox5.Controls.Add(Me.Label13)
        Me.UiGroupBox5.Controls.Add(Me.optNei)
        Me.UiGroupBox5.Controls.Add(Me.optMuntlig)
        Me.UiGroupBox5.Controls.Add(Me.optSkriftlig)
        Me.UiGroupBox5.Location = New System.Drawing.Point(12, 424)
        Me.UiGroupBox5.Name = "UiGroupBox5"
        Me.UiGroupBox5.Size = New System.Drawing.Size(465, 47)
        Me.UiGroupBox5.TabIndex = 7
        '
        'cboDato
        '
        Me.cboDato.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboDato.DropDownCalendar.Name = ""
        Me.cboDato.Location = New System.Drawing.Point(364, 27)
        Me.cboDato.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboDato.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboDato.Name = "cboDato"
        Me.cboDato.Size = New System.Drawing.Size(94, 20)
        Me.cboDato.TabIndex = 12
        Me.cboDato.Value = New Date(2007, 3, 25, 0, 0, 0, 0)
        '
        'cboTidsfrist
        '
        Me.cboTidsfrist.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboTidsfrist.DropDownCalendar.Name = ""
        Me.cboTidsfrist.Location = New System.Drawing.Point(72, 76)
        Me.cboTidsfrist.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboTidsfrist.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboTidsfrist.Name = "cboTidsfrist"
        Me.cboTidsfrist.Size = New System.Drawing.Size(92, 20)
        Me.cboTidsfrist.TabIndex = 5
        Me.cboTidsfrist.Value = New Date(2007, 3, 25, 0, 0, 0, 0)
        '
        'frm_AvvikReg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(486, 507)
        Me.Controls.Add(Me.UiGroupBox5)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.UiGroupBox4)
        Me.Controls.Add(Me.UiGroupBox3)
        Me.Controls.Add(Me.UiGroupBox2)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.optKunde)
        Me.Controls.Add(Me.optIntern)
        Me.Controls.Add(Me.optEkstern)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_AvvikReg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Register Avvik"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        CType(Me.UiGroupBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox3.ResumeLayout(False)
        Me.UiGroupBox3.PerformLayout()
        CType(Me.UiGroupBox4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox4.ResumeLayout(False)
        Me.UiGroupBox4.PerformLayout()
        CType(Me.UiGroupBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox5.ResumeLayout(False)
        Me.UiGroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents optIntern As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optEkstern As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optKunde As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboBeh As System.Windows.Forms.ComboBox
    Friend WithEvents cboAvd As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboAvvik As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAarsak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtTiltak As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkGodkjent As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkReparasjon As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkVrakes As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboGodkjent As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboBesluttet As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtTimer As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtHon As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents UiGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents optNei As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optSkriftlig As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optMuntlig As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents UiGroupBox5 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cboDato As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboTidsfrist As Janus.Windows.CalendarCombo.CalendarCombo
End Class
