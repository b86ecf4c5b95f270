<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_NyNota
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NyNota))
        Dim GridPas_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtKNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtSted = New System.Windows.Forms.TextBox
        Me.txtPost = New System.Windows.Forms.TextBox
        Me.txtAdr1 = New System.Windows.Forms.TextBox
        Me.txtNavn = New System.Windows.Forms.TextBox
        Me.txtKundenr = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.btnDown = New Janus.Windows.EditControls.UIButton
        Me.btnUp = New Janus.Windows.EditControls.UIButton
        Me.GridPros = New AxGridEX20.AxGridEX
        Me.cmdNonStandard = New System.Windows.Forms.Button
        Me.lstArbeid = New System.Windows.Forms.ListBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.txtFerdig = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.cboInnmeldt = New System.Windows.Forms.DateTimePicker
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtArbBesk = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtKlokke = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtID = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtPasRef = New Janus.Windows.GridEX.EditControls.EditBox
        Me.GridPas = New Janus.Windows.GridEX.GridEX
        Me.txtPasNavn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtTimebok = New System.Windows.Forms.TextBox
        Me.cboFerdig = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtFerdigTid = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridPros, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GridPas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtKNr)
        Me.GroupBox1.Controls.Add(Me.txtSted)
        Me.GroupBox1.Controls.Add(Me.txtPost)
        Me.GroupBox1.Controls.Add(Me.txtAdr1)
        Me.GroupBox1.Controls.Add(Me.txtNavn)
        Me.GroupBox1.Controls.Add(Me.txtKundenr)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(344, 96)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Kunde"
        '
        'txtKNr
        '
        Me.txtKNr.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtKNr.Location = New System.Drawing.Point(10, 16)
        Me.txtKNr.Name = "txtKNr"
        Me.txtKNr.ReadOnly = True
        Me.txtKNr.Size = New System.Drawing.Size(64, 20)
        Me.txtKNr.TabIndex = 0
        Me.txtKNr.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'txtSted
        '
        Me.txtSted.BackColor = System.Drawing.SystemColors.Window
        Me.txtSted.Location = New System.Drawing.Point(144, 64)
        Me.txtSted.Name = "txtSted"
        Me.txtSted.ReadOnly = True
        Me.txtSted.Size = New System.Drawing.Size(192, 20)
        Me.txtSted.TabIndex = 5
        '
        'txtPost
        '
        Me.txtPost.BackColor = System.Drawing.SystemColors.Window
        Me.txtPost.Location = New System.Drawing.Point(80, 64)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.ReadOnly = True
        Me.txtPost.Size = New System.Drawing.Size(56, 20)
        Me.txtPost.TabIndex = 4
        '
        'txtAdr1
        '
        Me.txtAdr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdr1.Location = New System.Drawing.Point(80, 40)
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.ReadOnly = True
        Me.txtAdr1.Size = New System.Drawing.Size(256, 20)
        Me.txtAdr1.TabIndex = 2
        '
        'txtNavn
        '
        Me.txtNavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtNavn.Location = New System.Drawing.Point(80, 16)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.ReadOnly = True
        Me.txtNavn.Size = New System.Drawing.Size(256, 20)
        Me.txtNavn.TabIndex = 1
        '
        'txtKundenr
        '
        Me.txtKundenr.BackColor = System.Drawing.SystemColors.Window
        Me.txtKundenr.Location = New System.Drawing.Point(10, 64)
        Me.txtKundenr.Name = "txtKundenr"
        Me.txtKundenr.ReadOnly = True
        Me.txtKundenr.Size = New System.Drawing.Size(64, 20)
        Me.txtKundenr.TabIndex = 3
        Me.txtKundenr.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.btnDown)
        Me.GroupBox2.Controls.Add(Me.btnUp)
        Me.GroupBox2.Controls.Add(Me.GridPros)
        Me.GroupBox2.Controls.Add(Me.cmdNonStandard)
        Me.GroupBox2.Controls.Add(Me.lstArbeid)
        Me.GroupBox2.Location = New System.Drawing.Point(364, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(375, 278)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Standardordre (velg om dette brukes)"
        '
        'btnDown
        '
        Me.btnDown.Enabled = False
        Me.btnDown.Icon = CType(resources.GetObject("btnDown.Icon"), System.Drawing.Icon)
        Me.btnDown.Location = New System.Drawing.Point(339, 116)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(28, 23)
        Me.btnDown.TabIndex = 19
        '
        'btnUp
        '
        Me.btnUp.Enabled = False
        Me.btnUp.Icon = CType(resources.GetObject("btnUp.Icon"), System.Drawing.Icon)
        Me.btnUp.Location = New System.Drawing.Point(339, 87)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(28, 23)
        Me.btnUp.TabIndex = 18
        '
        'GridPros
        '
        Me.GridPros.Enabled = True
        Me.GridPros.Location = New System.Drawing.Point(9, 16)
        Me.GridPros.Name = "GridPros"
        Me.GridPros.OcxState = CType(resources.GetObject("GridPros.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridPros.Size = New System.Drawing.Size(324, 230)
        Me.GridPros.TabIndex = 6
        '
        'cmdNonStandard
        '
        Me.cmdNonStandard.Location = New System.Drawing.Point(211, 249)
        Me.cmdNonStandard.Name = "cmdNonStandard"
        Me.cmdNonStandard.Size = New System.Drawing.Size(156, 23)
        Me.cmdNonStandard.TabIndex = 5
        Me.cmdNonStandard.Text = "&Ikke standard ordre"
        '
        'lstArbeid
        '
        Me.lstArbeid.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstArbeid.FormattingEnabled = True
        Me.lstArbeid.ItemHeight = 14
        Me.lstArbeid.Location = New System.Drawing.Point(6, 16)
        Me.lstArbeid.Name = "lstArbeid"
        Me.lstArbeid.Size = New System.Drawing.Size(327, 88)
        Me.lstArbeid.TabIndex = 0
        Me.lstArbeid.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.txtFerdig)
        Me.GroupBox3.Controls.Add(Me.cboStatus)
        Me.GroupBox3.Controls.Add(Me.cboInnmeldt)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.txtArbBesk)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 170)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(344, 149)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Arbeidsbeskrivelse"
        '
        'txtFerdig
        '
        Me.txtFerdig.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtFerdig.Location = New System.Drawing.Point(59, 120)
        Me.txtFerdig.MaxLength = 5
        Me.txtFerdig.Name = "txtFerdig"
        Me.txtFerdig.ReadOnly = True
        Me.txtFerdig.Size = New System.Drawing.Size(200, 20)
        Me.txtFerdig.TabIndex = 6
        Me.txtFerdig.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(59, 93)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(116, 21)
        Me.cboStatus.TabIndex = 2
        '
        'cboInnmeldt
        '
        Me.cboInnmeldt.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.cboInnmeldt.Location = New System.Drawing.Point(253, 94)
        Me.cboInnmeldt.Name = "cboInnmeldt"
        Me.cboInnmeldt.Size = New System.Drawing.Size(83, 20)
        Me.cboInnmeldt.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Status"
        '
        'txtArbBesk
        '
        Me.txtArbBesk.Location = New System.Drawing.Point(8, 16)
        Me.txtArbBesk.Multiline = True
        Me.txtArbBesk.Name = "txtArbBesk"
        Me.txtArbBesk.Size = New System.Drawing.Size(328, 72)
        Me.txtArbBesk.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(8, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 20)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Ferdig"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(191, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 16)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Innmeldt"
        '
        'txtKlokke
        '
        Me.txtKlokke.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtKlokke.Location = New System.Drawing.Point(184, 387)
        Me.txtKlokke.Mask = "00:00"
        Me.txtKlokke.MaxLength = 5
        Me.txtKlokke.Name = "txtKlokke"
        Me.txtKlokke.Size = New System.Drawing.Size(164, 20)
        Me.txtKlokke.TabIndex = 9
        Me.txtKlokke.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(658, 297)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "&Avbryt"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(577, 297)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "&OK"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(434, 299)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(40, 20)
        Me.txtID.TabIndex = 0
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPasRef)
        Me.GroupBox4.Controls.Add(Me.GridPas)
        Me.GroupBox4.Controls.Add(Me.txtPasNavn)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 50)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pasient"
        '
        'txtPasRef
        '
        Me.txtPasRef.Location = New System.Drawing.Point(10, 19)
        Me.txtPasRef.MaxLength = 10
        Me.txtPasRef.Name = "txtPasRef"
        Me.txtPasRef.Size = New System.Drawing.Size(64, 20)
        Me.txtPasRef.TabIndex = 0
        Me.txtPasRef.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'GridPas
        '
        Me.GridPas.AllowCardSizing = False
        Me.GridPas.AllowColumnDrag = False
        Me.GridPas.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridPas.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridPas_DesignTimeLayout.LayoutString = resources.GetString("GridPas_DesignTimeLayout.LayoutString")
        Me.GridPas.DesignTimeLayout = GridPas_DesignTimeLayout
        Me.GridPas.GroupByBoxVisible = False
        Me.GridPas.Location = New System.Drawing.Point(10, 40)
        Me.GridPas.Name = "GridPas"
        Me.GridPas.Size = New System.Drawing.Size(325, 84)
        Me.GridPas.TabIndex = 1
        Me.GridPas.Visible = False
        '
        'txtPasNavn
        '
        Me.txtPasNavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtPasNavn.Location = New System.Drawing.Point(80, 19)
        Me.txtPasNavn.MaxLength = 50
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.Size = New System.Drawing.Size(256, 20)
        Me.txtPasNavn.TabIndex = 1
        Me.txtPasNavn.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'txtTimebok
        '
        Me.txtTimebok.Location = New System.Drawing.Point(434, 355)
        Me.txtTimebok.Name = "txtTimebok"
        Me.txtTimebok.Size = New System.Drawing.Size(82, 20)
        Me.txtTimebok.TabIndex = 9
        Me.txtTimebok.Text = "0"
        '
        'cboFerdig
        '
        Me.cboFerdig.Format = System.Windows.Forms.DateTimePickerFormat.Short
        Me.cboFerdig.Location = New System.Drawing.Point(61, 387)
        Me.cboFerdig.Name = "cboFerdig"
        Me.cboFerdig.Size = New System.Drawing.Size(116, 20)
        Me.cboFerdig.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(181, 359)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(56, 16)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Klokken"
        '
        'txtFerdigTid
        '
        Me.txtFerdigTid.Location = New System.Drawing.Point(64, 425)
        Me.txtFerdigTid.Name = "txtFerdigTid"
        Me.txtFerdigTid.Size = New System.Drawing.Size(142, 20)
        Me.txtFerdigTid.TabIndex = 10
        '
        'Timer2
        '
        Me.Timer2.Interval = 500
        '
        'frm_NyNota
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(743, 324)
        Me.Controls.Add(Me.txtFerdigTid)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.txtKlokke)
        Me.Controls.Add(Me.txtTimebok)
        Me.Controls.Add(Me.cboFerdig)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_NyNota"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrer ny ordre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridPros, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.GridPas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtKundenr As System.Windows.Forms.TextBox
    Friend WithEvents txtNavn As System.Windows.Forms.TextBox
    Friend WithEvents txtAdr1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPost As System.Windows.Forms.TextBox
    Friend WithEvents txtSted As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboInnmeldt As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtKNr As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lstArbeid As System.Windows.Forms.ListBox
    Friend WithEvents txtKlokke As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents txtTimebok As System.Windows.Forms.TextBox
    Friend WithEvents txtPasNavn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtFerdig As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents cboFerdig As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdNonStandard As System.Windows.Forms.Button
    Friend WithEvents txtPasRef As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GridPas As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtFerdigTid As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents GridPros As AxGridEX20.AxGridEX
    Friend WithEvents btnDown As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnUp As Janus.Windows.EditControls.UIButton
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents txtArbBesk As System.Windows.Forms.TextBox
End Class
