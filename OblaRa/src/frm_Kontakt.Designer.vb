Partial Class frm_Kontakt
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kontakt))
        Me.cmdSaveNew = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.txtEMail = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.txtMerknad = New System.Windows.Forms.TextBox
        Me.txtTlfPriv = New System.Windows.Forms.TextBox
        Me.txtMobil = New System.Windows.Forms.TextBox
        Me.txtKontakt = New System.Windows.Forms.TextBox
        Me.txtKundeNr = New System.Windows.Forms.TextBox
        Me.txtTlf2 = New System.Windows.Forms.TextBox
        Me.txtTlf1 = New System.Windows.Forms.TextBox
        Me.txtSted = New System.Windows.Forms.TextBox
        Me.txtPost = New System.Windows.Forms.TextBox
        Me.txtAdr2 = New System.Windows.Forms.TextBox
        Me.txtAdr1 = New System.Windows.Forms.TextBox
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtRabOrdre = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.cboKundeGruppe = New System.Windows.Forms.ComboBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.txtFaktDager = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboPrisGruppe = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkRabattSamle = New System.Windows.Forms.CheckBox
        Me.chkRabattProd = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtPristilbud_2 = New System.Windows.Forms.Label
        Me.txtOmgjoring_2 = New System.Windows.Forms.Label
        Me.txtInnmeldt_2 = New System.Windows.Forms.Label
        Me.txtKlar_2 = New System.Windows.Forms.Label
        Me.txtForfalt_2 = New System.Windows.Forms.Label
        Me.txtUte_2 = New System.Windows.Forms.Label
        Me.txtInnbetalt_2 = New System.Windows.Forms.Label
        Me.txtFakturert_2 = New System.Windows.Forms.Label
        Me.txtDato_2 = New System.Windows.Forms.Label
        Me.txtPristilbud_1 = New System.Windows.Forms.Label
        Me.txtOmgjoring_1 = New System.Windows.Forms.Label
        Me.txtInnmeldt_1 = New System.Windows.Forms.Label
        Me.txtKlar_1 = New System.Windows.Forms.Label
        Me.txtForfalt_1 = New System.Windows.Forms.Label
        Me.txtUte_1 = New System.Windows.Forms.Label
        Me.txtInnbetalt_1 = New System.Windows.Forms.Label
        Me.txtFakturert_1 = New System.Windows.Forms.Label
        Me.txtDato_1 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtRab_5 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtTom_5 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtFom_5 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtRab_4 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtTom_4 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtFom_4 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtRab_3 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtTom_3 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtFom_3 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtRab_2 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtTom_2 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtFom_2 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtRab_1 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtTom_1 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtFom_1 = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtLSted = New System.Windows.Forms.TextBox
        Me.txtLPost = New System.Windows.Forms.TextBox
        Me.txtLAdr2 = New System.Windows.Forms.TextBox
        Me.txtLAdr1 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtFNavn = New System.Windows.Forms.TextBox
        Me.txtTittel = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtENavn = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.nGrid = New AxGridEX20.AxGridEX
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.nGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSaveNew
        '
        Me.cmdSaveNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveNew.Location = New System.Drawing.Point(157, 571)
        Me.cmdSaveNew.Name = "cmdSaveNew"
        Me.cmdSaveNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveNew.Size = New System.Drawing.Size(65, 25)
        Me.cmdSaveNew.TabIndex = 30
        Me.cmdSaveNew.Text = "Lagr&e/Ny"
        Me.cmdSaveNew.UseVisualStyleBackColor = False
        Me.cmdSaveNew.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Location = New System.Drawing.Point(85, 571)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(65, 25)
        Me.cmdNew.TabIndex = 29
        Me.cmdNew.Text = "&Ny"
        Me.cmdNew.UseVisualStyleBackColor = False
        Me.cmdNew.Visible = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(13, 571)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(65, 25)
        Me.cmdSave.TabIndex = 28
        Me.cmdSave.Text = "&Lagre"
        Me.cmdSave.UseVisualStyleBackColor = False
        Me.cmdSave.Visible = False
        '
        'txtEMail
        '
        Me.txtEMail.AcceptsReturn = True
        Me.txtEMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEMail.Location = New System.Drawing.Point(255, 208)
        Me.txtEMail.MaxLength = 100
        Me.txtEMail.Name = "txtEMail"
        Me.txtEMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEMail.Size = New System.Drawing.Size(241, 20)
        Me.txtEMail.TabIndex = 16
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(424, 571)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 31
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(496, 571)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 32
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'txtMerknad
        '
        Me.txtMerknad.AcceptsReturn = True
        Me.txtMerknad.BackColor = System.Drawing.SystemColors.Window
        Me.txtMerknad.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMerknad.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMerknad.Location = New System.Drawing.Point(8, 245)
        Me.txtMerknad.MaxLength = 0
        Me.txtMerknad.Multiline = True
        Me.txtMerknad.Name = "txtMerknad"
        Me.txtMerknad.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMerknad.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtMerknad.Size = New System.Drawing.Size(553, 53)
        Me.txtMerknad.TabIndex = 17
        '
        'txtTlfPriv
        '
        Me.txtTlfPriv.AcceptsReturn = True
        Me.txtTlfPriv.BackColor = System.Drawing.SystemColors.Window
        Me.txtTlfPriv.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTlfPriv.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTlfPriv.Location = New System.Drawing.Point(255, 169)
        Me.txtTlfPriv.MaxLength = 20
        Me.txtTlfPriv.Name = "txtTlfPriv"
        Me.txtTlfPriv.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTlfPriv.Size = New System.Drawing.Size(116, 20)
        Me.txtTlfPriv.TabIndex = 13
        '
        'txtMobil
        '
        Me.txtMobil.AcceptsReturn = True
        Me.txtMobil.BackColor = System.Drawing.SystemColors.Window
        Me.txtMobil.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMobil.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMobil.Location = New System.Drawing.Point(380, 169)
        Me.txtMobil.MaxLength = 20
        Me.txtMobil.Name = "txtMobil"
        Me.txtMobil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMobil.Size = New System.Drawing.Size(116, 20)
        Me.txtMobil.TabIndex = 14
        '
        'txtKontakt
        '
        Me.txtKontakt.AcceptsReturn = True
        Me.txtKontakt.BackColor = System.Drawing.SystemColors.Window
        Me.txtKontakt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKontakt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKontakt.Location = New System.Drawing.Point(8, 208)
        Me.txtKontakt.MaxLength = 50
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKontakt.Size = New System.Drawing.Size(241, 20)
        Me.txtKontakt.TabIndex = 15
        '
        'txtKundeNr
        '
        Me.txtKundeNr.AcceptsReturn = True
        Me.txtKundeNr.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtKundeNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKundeNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKundeNr.Location = New System.Drawing.Point(48, 7)
        Me.txtKundeNr.MaxLength = 0
        Me.txtKundeNr.Name = "txtKundeNr"
        Me.txtKundeNr.ReadOnly = True
        Me.txtKundeNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKundeNr.Size = New System.Drawing.Size(81, 20)
        Me.txtKundeNr.TabIndex = 19
        Me.txtKundeNr.TabStop = False
        Me.txtKundeNr.Text = "0"
        '
        'txtTlf2
        '
        Me.txtTlf2.AcceptsReturn = True
        Me.txtTlf2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTlf2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTlf2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTlf2.Location = New System.Drawing.Point(130, 169)
        Me.txtTlf2.MaxLength = 20
        Me.txtTlf2.Name = "txtTlf2"
        Me.txtTlf2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTlf2.Size = New System.Drawing.Size(116, 20)
        Me.txtTlf2.TabIndex = 12
        '
        'txtTlf1
        '
        Me.txtTlf1.AcceptsReturn = True
        Me.txtTlf1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTlf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTlf1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTlf1.Location = New System.Drawing.Point(8, 169)
        Me.txtTlf1.MaxLength = 20
        Me.txtTlf1.Name = "txtTlf1"
        Me.txtTlf1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTlf1.Size = New System.Drawing.Size(116, 20)
        Me.txtTlf1.TabIndex = 11
        '
        'txtSted
        '
        Me.txtSted.AcceptsReturn = True
        Me.txtSted.BackColor = System.Drawing.SystemColors.Window
        Me.txtSted.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSted.Location = New System.Drawing.Point(48, 130)
        Me.txtSted.MaxLength = 50
        Me.txtSted.Name = "txtSted"
        Me.txtSted.ReadOnly = True
        Me.txtSted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSted.Size = New System.Drawing.Size(201, 20)
        Me.txtSted.TabIndex = 6
        '
        'txtPost
        '
        Me.txtPost.AcceptsReturn = True
        Me.txtPost.BackColor = System.Drawing.SystemColors.Window
        Me.txtPost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPost.Location = New System.Drawing.Point(8, 130)
        Me.txtPost.MaxLength = 4
        Me.txtPost.Name = "txtPost"
        Me.txtPost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPost.Size = New System.Drawing.Size(33, 20)
        Me.txtPost.TabIndex = 5
        '
        'txtAdr2
        '
        Me.txtAdr2.AcceptsReturn = True
        Me.txtAdr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdr2.Location = New System.Drawing.Point(8, 106)
        Me.txtAdr2.MaxLength = 50
        Me.txtAdr2.Name = "txtAdr2"
        Me.txtAdr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdr2.Size = New System.Drawing.Size(241, 20)
        Me.txtAdr2.TabIndex = 4
        '
        'txtAdr1
        '
        Me.txtAdr1.AcceptsReturn = True
        Me.txtAdr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdr1.Location = New System.Drawing.Point(8, 82)
        Me.txtAdr1.MaxLength = 50
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdr1.Size = New System.Drawing.Size(241, 20)
        Me.txtAdr1.TabIndex = 3
        '
        'txtFirma
        '
        Me.txtFirma.AcceptsReturn = True
        Me.txtFirma.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirma.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirma.Location = New System.Drawing.Point(622, 518)
        Me.txtFirma.MaxLength = 50
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirma.Size = New System.Drawing.Size(241, 20)
        Me.txtFirma.TabIndex = 3
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(255, 192)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(81, 17)
        Me.Label11.TabIndex = 30
        Me.Label11.Text = "E-post"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 229)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(81, 17)
        Me.Label10.TabIndex = 31
        Me.Label10.Text = "Merknader"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(255, 152)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 27
        Me.Label9.Text = "Telefon privat"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(377, 153)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Mobil"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 192)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Kontaktperson"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(33, 17)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Nr."
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(130, 152)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 26
        Me.Label4.Text = "Telefax"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 153)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 25
        Me.Label3.Text = "Telefon"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 66)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 23
        Me.Label2.Text = "Postadresse"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(622, 502)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Kunde"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(8, 304)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(557, 261)
        Me.TabControl1.TabIndex = 30
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label46)
        Me.TabPage1.Controls.Add(Me.txtRabOrdre)
        Me.TabPage1.Controls.Add(Me.Label47)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.Label39)
        Me.TabPage1.Controls.Add(Me.cboKundeGruppe)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.txtFaktDager)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cboPrisGruppe)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.chkRabattSamle)
        Me.TabPage1.Controls.Add(Me.chkRabattProd)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(549, 235)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Detaljer"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(424, 88)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(87, 13)
        Me.Label46.TabIndex = 13
        Me.Label46.Text = ">0 gir ordrerabatt"
        Me.Label46.Visible = False
        '
        'txtRabOrdre
        '
        Me.txtRabOrdre.Location = New System.Drawing.Point(312, 85)
        Me.txtRabOrdre.Name = "txtRabOrdre"
        Me.txtRabOrdre.Size = New System.Drawing.Size(101, 20)
        Me.txtRabOrdre.TabIndex = 12
        Me.txtRabOrdre.Text = "0"
        Me.txtRabOrdre.Visible = False
        '
        'Label47
        '
        Me.Label47.Location = New System.Drawing.Point(220, 85)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(81, 16)
        Me.Label47.TabIndex = 11
        Me.Label47.Text = "Rabatt på ordre"
        Me.Label47.Visible = False
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(424, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(113, 13)
        Me.Label45.TabIndex = 10
        Me.Label45.Text = ">0 Overstyrer firmakort"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(424, 11)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(109, 13)
        Me.Label44.TabIndex = 9
        Me.Label44.Text = "Gruppe 0 = Ny kunde"
        Me.Label44.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(424, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(109, 13)
        Me.Label39.TabIndex = 8
        Me.Label39.Text = "Gruppe 0 = Ny kunde"
        '
        'cboKundeGruppe
        '
        Me.cboKundeGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKundeGruppe.Location = New System.Drawing.Point(312, 58)
        Me.cboKundeGruppe.Name = "cboKundeGruppe"
        Me.cboKundeGruppe.Size = New System.Drawing.Size(101, 21)
        Me.cboKundeGruppe.TabIndex = 7
        '
        'Label38
        '
        Me.Label38.Location = New System.Drawing.Point(220, 58)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(84, 16)
        Me.Label38.TabIndex = 6
        Me.Label38.Text = "Gruppe"
        '
        'txtFaktDager
        '
        Me.txtFaktDager.Location = New System.Drawing.Point(312, 32)
        Me.txtFaktDager.Name = "txtFaktDager"
        Me.txtFaktDager.Size = New System.Drawing.Size(101, 20)
        Me.txtFaktDager.TabIndex = 5
        Me.txtFaktDager.Text = "0"
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(220, 32)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(81, 16)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Forfall faktura"
        '
        'cboPrisGruppe
        '
        Me.cboPrisGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrisGruppe.Location = New System.Drawing.Point(312, 8)
        Me.cboPrisGruppe.Name = "cboPrisGruppe"
        Me.cboPrisGruppe.Size = New System.Drawing.Size(101, 21)
        Me.cboPrisGruppe.TabIndex = 3
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(220, 8)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(84, 16)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Prisgruppe"
        '
        'chkRabattSamle
        '
        Me.chkRabattSamle.Location = New System.Drawing.Point(8, 7)
        Me.chkRabattSamle.Name = "chkRabattSamle"
        Me.chkRabattSamle.Size = New System.Drawing.Size(144, 16)
        Me.chkRabattSamle.TabIndex = 1
        Me.chkRabattSamle.Text = "Rabatt på samlefaktura"
        '
        'chkRabattProd
        '
        Me.chkRabattProd.Location = New System.Drawing.Point(8, 32)
        Me.chkRabattProd.Name = "chkRabattProd"
        Me.chkRabattProd.Size = New System.Drawing.Size(144, 16)
        Me.chkRabattProd.TabIndex = 0
        Me.chkRabattProd.Text = "Rabatt på produkter"
        Me.chkRabattProd.Visible = False
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.nGrid)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(549, 235)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Ordrer"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtPristilbud_2)
        Me.TabPage3.Controls.Add(Me.txtOmgjoring_2)
        Me.TabPage3.Controls.Add(Me.txtInnmeldt_2)
        Me.TabPage3.Controls.Add(Me.txtKlar_2)
        Me.TabPage3.Controls.Add(Me.txtForfalt_2)
        Me.TabPage3.Controls.Add(Me.txtUte_2)
        Me.TabPage3.Controls.Add(Me.txtInnbetalt_2)
        Me.TabPage3.Controls.Add(Me.txtFakturert_2)
        Me.TabPage3.Controls.Add(Me.txtDato_2)
        Me.TabPage3.Controls.Add(Me.txtPristilbud_1)
        Me.TabPage3.Controls.Add(Me.txtOmgjoring_1)
        Me.TabPage3.Controls.Add(Me.txtInnmeldt_1)
        Me.TabPage3.Controls.Add(Me.txtKlar_1)
        Me.TabPage3.Controls.Add(Me.txtForfalt_1)
        Me.TabPage3.Controls.Add(Me.txtUte_1)
        Me.TabPage3.Controls.Add(Me.txtInnbetalt_1)
        Me.TabPage3.Controls.Add(Me.txtFakturert_1)
        Me.TabPage3.Controls.Add(Me.txtDato_1)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label20)
        Me.TabPage3.Controls.Add(Me.Label19)
        Me.TabPage3.Controls.Add(Me.Label18)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.Label16)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(549, 235)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Nøkkeltall"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtPristilbud_2
        '
        Me.txtPristilbud_2.Location = New System.Drawing.Point(241, 210)
        Me.txtPristilbud_2.Name = "txtPristilbud_2"
        Me.txtPristilbud_2.Size = New System.Drawing.Size(56, 13)
        Me.txtPristilbud_2.TabIndex = 26
        Me.txtPristilbud_2.Text = "0"
        Me.txtPristilbud_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtOmgjoring_2
        '
        Me.txtOmgjoring_2.Location = New System.Drawing.Point(241, 186)
        Me.txtOmgjoring_2.Name = "txtOmgjoring_2"
        Me.txtOmgjoring_2.Size = New System.Drawing.Size(56, 13)
        Me.txtOmgjoring_2.TabIndex = 25
        Me.txtOmgjoring_2.Text = "0"
        Me.txtOmgjoring_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInnmeldt_2
        '
        Me.txtInnmeldt_2.Location = New System.Drawing.Point(241, 161)
        Me.txtInnmeldt_2.Name = "txtInnmeldt_2"
        Me.txtInnmeldt_2.Size = New System.Drawing.Size(56, 13)
        Me.txtInnmeldt_2.TabIndex = 24
        Me.txtInnmeldt_2.Text = "0"
        Me.txtInnmeldt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtKlar_2
        '
        Me.txtKlar_2.Location = New System.Drawing.Point(241, 136)
        Me.txtKlar_2.Name = "txtKlar_2"
        Me.txtKlar_2.Size = New System.Drawing.Size(56, 13)
        Me.txtKlar_2.TabIndex = 23
        Me.txtKlar_2.Text = "0"
        Me.txtKlar_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtForfalt_2
        '
        Me.txtForfalt_2.Location = New System.Drawing.Point(241, 111)
        Me.txtForfalt_2.Name = "txtForfalt_2"
        Me.txtForfalt_2.Size = New System.Drawing.Size(56, 13)
        Me.txtForfalt_2.TabIndex = 22
        Me.txtForfalt_2.Text = "0"
        Me.txtForfalt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUte_2
        '
        Me.txtUte_2.Location = New System.Drawing.Point(241, 87)
        Me.txtUte_2.Name = "txtUte_2"
        Me.txtUte_2.Size = New System.Drawing.Size(56, 13)
        Me.txtUte_2.TabIndex = 21
        Me.txtUte_2.Text = "0"
        Me.txtUte_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInnbetalt_2
        '
        Me.txtInnbetalt_2.Location = New System.Drawing.Point(241, 60)
        Me.txtInnbetalt_2.Name = "txtInnbetalt_2"
        Me.txtInnbetalt_2.Size = New System.Drawing.Size(56, 13)
        Me.txtInnbetalt_2.TabIndex = 20
        Me.txtInnbetalt_2.Text = "0"
        Me.txtInnbetalt_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFakturert_2
        '
        Me.txtFakturert_2.Location = New System.Drawing.Point(241, 29)
        Me.txtFakturert_2.Name = "txtFakturert_2"
        Me.txtFakturert_2.Size = New System.Drawing.Size(56, 13)
        Me.txtFakturert_2.TabIndex = 19
        Me.txtFakturert_2.Text = "0"
        Me.txtFakturert_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDato_2
        '
        Me.txtDato_2.AutoSize = True
        Me.txtDato_2.Location = New System.Drawing.Point(257, 1)
        Me.txtDato_2.Name = "txtDato_2"
        Me.txtDato_2.Size = New System.Drawing.Size(31, 13)
        Me.txtDato_2.TabIndex = 18
        Me.txtDato_2.Text = "2005"
        Me.txtDato_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPristilbud_1
        '
        Me.txtPristilbud_1.Location = New System.Drawing.Point(142, 210)
        Me.txtPristilbud_1.Name = "txtPristilbud_1"
        Me.txtPristilbud_1.Size = New System.Drawing.Size(56, 13)
        Me.txtPristilbud_1.TabIndex = 17
        Me.txtPristilbud_1.Text = "0"
        Me.txtPristilbud_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtOmgjoring_1
        '
        Me.txtOmgjoring_1.Location = New System.Drawing.Point(142, 186)
        Me.txtOmgjoring_1.Name = "txtOmgjoring_1"
        Me.txtOmgjoring_1.Size = New System.Drawing.Size(56, 13)
        Me.txtOmgjoring_1.TabIndex = 16
        Me.txtOmgjoring_1.Text = "0"
        Me.txtOmgjoring_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInnmeldt_1
        '
        Me.txtInnmeldt_1.Location = New System.Drawing.Point(142, 161)
        Me.txtInnmeldt_1.Name = "txtInnmeldt_1"
        Me.txtInnmeldt_1.Size = New System.Drawing.Size(56, 13)
        Me.txtInnmeldt_1.TabIndex = 15
        Me.txtInnmeldt_1.Text = "0"
        Me.txtInnmeldt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtKlar_1
        '
        Me.txtKlar_1.Location = New System.Drawing.Point(142, 136)
        Me.txtKlar_1.Name = "txtKlar_1"
        Me.txtKlar_1.Size = New System.Drawing.Size(56, 13)
        Me.txtKlar_1.TabIndex = 14
        Me.txtKlar_1.Text = "0"
        Me.txtKlar_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtForfalt_1
        '
        Me.txtForfalt_1.Location = New System.Drawing.Point(142, 111)
        Me.txtForfalt_1.Name = "txtForfalt_1"
        Me.txtForfalt_1.Size = New System.Drawing.Size(56, 13)
        Me.txtForfalt_1.TabIndex = 13
        Me.txtForfalt_1.Text = "0"
        Me.txtForfalt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtUte_1
        '
        Me.txtUte_1.Location = New System.Drawing.Point(142, 87)
        Me.txtUte_1.Name = "txtUte_1"
        Me.txtUte_1.Size = New System.Drawing.Size(56, 13)
        Me.txtUte_1.TabIndex = 12
        Me.txtUte_1.Text = "0"
        Me.txtUte_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtInnbetalt_1
        '
        Me.txtInnbetalt_1.Location = New System.Drawing.Point(142, 60)
        Me.txtInnbetalt_1.Name = "txtInnbetalt_1"
        Me.txtInnbetalt_1.Size = New System.Drawing.Size(56, 13)
        Me.txtInnbetalt_1.TabIndex = 11
        Me.txtInnbetalt_1.Text = "0"
        Me.txtInnbetalt_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtFakturert_1
        '
        Me.txtFakturert_1.Location = New System.Drawing.Point(142, 29)
        Me.txtFakturert_1.Name = "txtFakturert_1"
        Me.txtFakturert_1.Size = New System.Drawing.Size(56, 13)
        Me.txtFakturert_1.TabIndex = 10
        Me.txtFakturert_1.Text = "0"
        Me.txtFakturert_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtDato_1
        '
        Me.txtDato_1.AutoSize = True
        Me.txtDato_1.Location = New System.Drawing.Point(158, 1)
        Me.txtDato_1.Name = "txtDato_1"
        Me.txtDato_1.Size = New System.Drawing.Size(31, 13)
        Me.txtDato_1.TabIndex = 9
        Me.txtDato_1.Text = "2006"
        Me.txtDato_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(66, 210)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(52, 13)
        Me.Label22.TabIndex = 8
        Me.Label22.Text = "Pristilbud:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(52, 186)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Omgjøringer:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(19, 161)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(99, 13)
        Me.Label20.TabIndex = 6
        Me.Label20.Text = "Innmeldt/påbegynt:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(30, 136)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(88, 13)
        Me.Label19.TabIndex = 5
        Me.Label19.Text = "Klar til fakturering"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(41, 111)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(77, 13)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Forfalte poster:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(31, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(87, 13)
        Me.Label17.TabIndex = 3
        Me.Label17.Text = "Sum utestående:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(67, 60)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Innbetalt:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(66, 29)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(52, 13)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Fakturert:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(49, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(69, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Nøkkeltall pr."
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.txtRab_5)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.txtTom_5)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.txtFom_5)
        Me.TabPage4.Controls.Add(Me.Label37)
        Me.TabPage4.Controls.Add(Me.txtRab_4)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.txtTom_4)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.txtFom_4)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.txtRab_3)
        Me.TabPage4.Controls.Add(Me.Label29)
        Me.TabPage4.Controls.Add(Me.txtTom_3)
        Me.TabPage4.Controls.Add(Me.Label30)
        Me.TabPage4.Controls.Add(Me.txtFom_3)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.txtRab_2)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.txtTom_2)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.txtFom_2)
        Me.TabPage4.Controls.Add(Me.Label28)
        Me.TabPage4.Controls.Add(Me.txtRab_1)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.txtTom_1)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.txtFom_1)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(549, 235)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Rabattmatrise"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(13, 152)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(267, 13)
        Me.Label43.TabIndex = 30
        Me.Label43.Text = "Rabatter beregnes på samlefaktura etter angitt rabatt %"
        '
        'txtRab_5
        '
        Me.txtRab_5.Location = New System.Drawing.Point(404, 119)
        Me.txtRab_5.Name = "txtRab_5"
        Me.txtRab_5.Size = New System.Drawing.Size(83, 20)
        Me.txtRab_5.TabIndex = 29
        Me.txtRab_5.Text = "0,00"
        Me.txtRab_5.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRab_5.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(348, 119)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(50, 13)
        Me.Label35.TabIndex = 28
        Me.Label35.Text = "Rabatt %"
        '
        'txtTom_5
        '
        Me.txtTom_5.Location = New System.Drawing.Point(247, 119)
        Me.txtTom_5.Name = "txtTom_5"
        Me.txtTom_5.Size = New System.Drawing.Size(83, 20)
        Me.txtTom_5.TabIndex = 27
        Me.txtTom_5.Text = "0,00"
        Me.txtTom_5.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTom_5.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(182, 119)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 13)
        Me.Label36.TabIndex = 26
        Me.Label36.Text = "T.o.m. Kr.:"
        '
        'txtFom_5
        '
        Me.txtFom_5.Location = New System.Drawing.Point(84, 119)
        Me.txtFom_5.Name = "txtFom_5"
        Me.txtFom_5.Size = New System.Drawing.Size(83, 20)
        Me.txtFom_5.TabIndex = 25
        Me.txtFom_5.Text = "0,00"
        Me.txtFom_5.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFom_5.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(10, 119)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(67, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "5. F.o.m. Kr.:"
        '
        'txtRab_4
        '
        Me.txtRab_4.Location = New System.Drawing.Point(404, 93)
        Me.txtRab_4.Name = "txtRab_4"
        Me.txtRab_4.Size = New System.Drawing.Size(83, 20)
        Me.txtRab_4.TabIndex = 23
        Me.txtRab_4.Text = "0,00"
        Me.txtRab_4.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRab_4.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(348, 93)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 22
        Me.Label32.Text = "Rabatt %"
        '
        'txtTom_4
        '
        Me.txtTom_4.Location = New System.Drawing.Point(247, 93)
        Me.txtTom_4.Name = "txtTom_4"
        Me.txtTom_4.Size = New System.Drawing.Size(83, 20)
        Me.txtTom_4.TabIndex = 21
        Me.txtTom_4.Text = "0,00"
        Me.txtTom_4.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTom_4.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(182, 93)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(56, 13)
        Me.Label33.TabIndex = 20
        Me.Label33.Text = "T.o.m. Kr.:"
        '
        'txtFom_4
        '
        Me.txtFom_4.Location = New System.Drawing.Point(84, 93)
        Me.txtFom_4.Name = "txtFom_4"
        Me.txtFom_4.Size = New System.Drawing.Size(83, 20)
        Me.txtFom_4.TabIndex = 19
        Me.txtFom_4.Text = "0,00"
        Me.txtFom_4.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFom_4.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(10, 93)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(67, 13)
        Me.Label34.TabIndex = 18
        Me.Label34.Text = "4. F.o.m. Kr.:"
        '
        'txtRab_3
        '
        Me.txtRab_3.Location = New System.Drawing.Point(404, 67)
        Me.txtRab_3.Name = "txtRab_3"
        Me.txtRab_3.Size = New System.Drawing.Size(83, 20)
        Me.txtRab_3.TabIndex = 17
        Me.txtRab_3.Text = "0,00"
        Me.txtRab_3.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRab_3.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(348, 67)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 13)
        Me.Label29.TabIndex = 16
        Me.Label29.Text = "Rabatt %"
        '
        'txtTom_3
        '
        Me.txtTom_3.Location = New System.Drawing.Point(247, 67)
        Me.txtTom_3.Name = "txtTom_3"
        Me.txtTom_3.Size = New System.Drawing.Size(83, 20)
        Me.txtTom_3.TabIndex = 15
        Me.txtTom_3.Text = "0,00"
        Me.txtTom_3.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTom_3.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(182, 67)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(56, 13)
        Me.Label30.TabIndex = 14
        Me.Label30.Text = "T.o.m. Kr.:"
        '
        'txtFom_3
        '
        Me.txtFom_3.Location = New System.Drawing.Point(84, 67)
        Me.txtFom_3.Name = "txtFom_3"
        Me.txtFom_3.Size = New System.Drawing.Size(83, 20)
        Me.txtFom_3.TabIndex = 13
        Me.txtFom_3.Text = "0,00"
        Me.txtFom_3.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFom_3.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(10, 67)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(67, 13)
        Me.Label31.TabIndex = 12
        Me.Label31.Text = "3. F.o.m. Kr.:"
        '
        'txtRab_2
        '
        Me.txtRab_2.Location = New System.Drawing.Point(404, 41)
        Me.txtRab_2.Name = "txtRab_2"
        Me.txtRab_2.Size = New System.Drawing.Size(83, 20)
        Me.txtRab_2.TabIndex = 11
        Me.txtRab_2.Text = "0,00"
        Me.txtRab_2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRab_2.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(348, 41)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(50, 13)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "Rabatt %"
        '
        'txtTom_2
        '
        Me.txtTom_2.Location = New System.Drawing.Point(247, 41)
        Me.txtTom_2.Name = "txtTom_2"
        Me.txtTom_2.Size = New System.Drawing.Size(83, 20)
        Me.txtTom_2.TabIndex = 9
        Me.txtTom_2.Text = "0,00"
        Me.txtTom_2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTom_2.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(182, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(56, 13)
        Me.Label27.TabIndex = 8
        Me.Label27.Text = "T.o.m. Kr.:"
        '
        'txtFom_2
        '
        Me.txtFom_2.Location = New System.Drawing.Point(84, 41)
        Me.txtFom_2.Name = "txtFom_2"
        Me.txtFom_2.Size = New System.Drawing.Size(83, 20)
        Me.txtFom_2.TabIndex = 7
        Me.txtFom_2.Text = "0,00"
        Me.txtFom_2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFom_2.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(10, 41)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(67, 13)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "2. F.o.m. Kr.:"
        '
        'txtRab_1
        '
        Me.txtRab_1.Location = New System.Drawing.Point(404, 15)
        Me.txtRab_1.Name = "txtRab_1"
        Me.txtRab_1.Size = New System.Drawing.Size(83, 20)
        Me.txtRab_1.TabIndex = 5
        Me.txtRab_1.Text = "0,00"
        Me.txtRab_1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRab_1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(348, 15)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(50, 13)
        Me.Label25.TabIndex = 4
        Me.Label25.Text = "Rabatt %"
        '
        'txtTom_1
        '
        Me.txtTom_1.Location = New System.Drawing.Point(247, 15)
        Me.txtTom_1.Name = "txtTom_1"
        Me.txtTom_1.Size = New System.Drawing.Size(83, 20)
        Me.txtTom_1.TabIndex = 3
        Me.txtTom_1.Text = "0,00"
        Me.txtTom_1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTom_1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(182, 15)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(56, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "T.o.m. Kr.:"
        '
        'txtFom_1
        '
        Me.txtFom_1.Location = New System.Drawing.Point(84, 15)
        Me.txtFom_1.Name = "txtFom_1"
        Me.txtFom_1.Size = New System.Drawing.Size(83, 20)
        Me.txtFom_1.TabIndex = 1
        Me.txtFom_1.Text = "0,00"
        Me.txtFom_1.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtFom_1.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(10, 15)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "1. F.o.m. Kr.:"
        '
        'txtLSted
        '
        Me.txtLSted.AcceptsReturn = True
        Me.txtLSted.BackColor = System.Drawing.SystemColors.Window
        Me.txtLSted.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLSted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLSted.Location = New System.Drawing.Point(295, 130)
        Me.txtLSted.MaxLength = 50
        Me.txtLSted.Name = "txtLSted"
        Me.txtLSted.ReadOnly = True
        Me.txtLSted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLSted.Size = New System.Drawing.Size(201, 20)
        Me.txtLSted.TabIndex = 10
        '
        'txtLPost
        '
        Me.txtLPost.AcceptsReturn = True
        Me.txtLPost.BackColor = System.Drawing.SystemColors.Window
        Me.txtLPost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLPost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLPost.Location = New System.Drawing.Point(255, 130)
        Me.txtLPost.MaxLength = 4
        Me.txtLPost.Name = "txtLPost"
        Me.txtLPost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLPost.Size = New System.Drawing.Size(33, 20)
        Me.txtLPost.TabIndex = 9
        '
        'txtLAdr2
        '
        Me.txtLAdr2.AcceptsReturn = True
        Me.txtLAdr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtLAdr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLAdr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLAdr2.Location = New System.Drawing.Point(255, 106)
        Me.txtLAdr2.MaxLength = 50
        Me.txtLAdr2.Name = "txtLAdr2"
        Me.txtLAdr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLAdr2.Size = New System.Drawing.Size(241, 20)
        Me.txtLAdr2.TabIndex = 8
        '
        'txtLAdr1
        '
        Me.txtLAdr1.AcceptsReturn = True
        Me.txtLAdr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtLAdr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLAdr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLAdr1.Location = New System.Drawing.Point(255, 82)
        Me.txtLAdr1.MaxLength = 50
        Me.txtLAdr1.Name = "txtLAdr1"
        Me.txtLAdr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLAdr1.Size = New System.Drawing.Size(241, 20)
        Me.txtLAdr1.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(255, 66)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(101, 17)
        Me.Label7.TabIndex = 24
        Me.Label7.Text = "Leveringsadresse"
        '
        'txtFNavn
        '
        Me.txtFNavn.AcceptsReturn = True
        Me.txtFNavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtFNavn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFNavn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFNavn.Location = New System.Drawing.Point(167, 43)
        Me.txtFNavn.MaxLength = 20
        Me.txtFNavn.Name = "txtFNavn"
        Me.txtFNavn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFNavn.Size = New System.Drawing.Size(158, 20)
        Me.txtFNavn.TabIndex = 1
        '
        'txtTittel
        '
        Me.txtTittel.AcceptsReturn = True
        Me.txtTittel.BackColor = System.Drawing.SystemColors.Window
        Me.txtTittel.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTittel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTittel.Location = New System.Drawing.Point(8, 43)
        Me.txtTittel.MaxLength = 20
        Me.txtTittel.Name = "txtTittel"
        Me.txtTittel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTittel.Size = New System.Drawing.Size(153, 20)
        Me.txtTittel.TabIndex = 0
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.SystemColors.Control
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(168, 27)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(81, 17)
        Me.Label40.TabIndex = 21
        Me.Label40.Text = "Fornavn"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.SystemColors.Control
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(8, 27)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(81, 17)
        Me.Label41.TabIndex = 20
        Me.Label41.Text = "Tittel"
        '
        'txtENavn
        '
        Me.txtENavn.AcceptsReturn = True
        Me.txtENavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtENavn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtENavn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtENavn.Location = New System.Drawing.Point(331, 43)
        Me.txtENavn.MaxLength = 20
        Me.txtENavn.Name = "txtENavn"
        Me.txtENavn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtENavn.Size = New System.Drawing.Size(165, 20)
        Me.txtENavn.TabIndex = 2
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.SystemColors.Control
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(331, 27)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(81, 17)
        Me.Label42.TabIndex = 22
        Me.Label42.Text = "Etternavn"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'nGrid
        '
        Me.nGrid.Enabled = True
        Me.nGrid.Location = New System.Drawing.Point(3, 3)
        Me.nGrid.Name = "nGrid"
        Me.nGrid.OcxState = CType(resources.GetObject("nGrid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.nGrid.Size = New System.Drawing.Size(544, 229)
        Me.nGrid.TabIndex = 0
        '
        'frm_Kontakt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(571, 597)
        Me.Controls.Add(Me.txtENavn)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txtFNavn)
        Me.Controls.Add(Me.txtTittel)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.txtLSted)
        Me.Controls.Add(Me.txtLPost)
        Me.Controls.Add(Me.txtLAdr2)
        Me.Controls.Add(Me.txtLAdr1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdSaveNew)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.txtEMail)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtMerknad)
        Me.Controls.Add(Me.txtTlfPriv)
        Me.Controls.Add(Me.txtMobil)
        Me.Controls.Add(Me.txtKontakt)
        Me.Controls.Add(Me.txtKundeNr)
        Me.Controls.Add(Me.txtTlf2)
        Me.Controls.Add(Me.txtTlf1)
        Me.Controls.Add(Me.txtSted)
        Me.Controls.Add(Me.txtPost)
        Me.Controls.Add(Me.txtAdr2)
        Me.Controls.Add(Me.txtAdr1)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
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
        Me.Name = "frm_Kontakt"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Kunde"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.nGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
