<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_NyOrdre
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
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
    Friend WithEvents txtPasRef As System.Windows.Forms.TextBox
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
    Friend WithEvents txtArbBesk As System.Windows.Forms.TextBox
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NyOrdre))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtKNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtSted = New System.Windows.Forms.TextBox
        Me.txtPost = New System.Windows.Forms.TextBox
        Me.txtAdr1 = New System.Windows.Forms.TextBox
        Me.txtNavn = New System.Windows.Forms.TextBox
        Me.txtKundenr = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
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
        Me.txtPasNavn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtPasRef = New System.Windows.Forms.TextBox
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtTimebok = New System.Windows.Forms.TextBox
        Me.cboFerdig = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.txtKNr.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtKNr.AutoScrollMinSize = New System.Drawing.Size(0, 0)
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
        Me.txtSted.Location = New System.Drawing.Point(144, 64)
        Me.txtSted.Name = "txtSted"
        Me.txtSted.ReadOnly = True
        Me.txtSted.Size = New System.Drawing.Size(192, 20)
        Me.txtSted.TabIndex = 5
        '
        'txtPost
        '
        Me.txtPost.Location = New System.Drawing.Point(80, 64)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.ReadOnly = True
        Me.txtPost.Size = New System.Drawing.Size(56, 20)
        Me.txtPost.TabIndex = 4
        '
        'txtAdr1
        '
        Me.txtAdr1.Location = New System.Drawing.Point(80, 40)
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.ReadOnly = True
        Me.txtAdr1.Size = New System.Drawing.Size(256, 20)
        Me.txtAdr1.TabIndex = 2
        '
        'txtNavn
        '
        Me.txtNavn.Location = New System.Drawing.Point(80, 16)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.ReadOnly = True
        Me.txtNavn.Size = New System.Drawing.Size(256, 20)
        Me.txtNavn.TabIndex = 1
        '
        'txtKundenr
        '
        Me.txtKundenr.Location = New System.Drawing.Point(10, 64)
        Me.txtKundenr.Name = "txtKundenr"
        Me.txtKundenr.ReadOnly = True
        Me.txtKundenr.Size = New System.Drawing.Size(64, 20)
        Me.txtKundenr.TabIndex = 3
        Me.txtKundenr.Visible = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.cmdNonStandard)
        Me.GroupBox2.Controls.Add(Me.lstArbeid)
        Me.GroupBox2.Location = New System.Drawing.Point(364, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(288, 278)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Standardordre"
        '
        'cmdNonStandard
        '
        Me.cmdNonStandard.Location = New System.Drawing.Point(125, 249)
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
        Me.lstArbeid.Size = New System.Drawing.Size(275, 228)
        Me.lstArbeid.TabIndex = 0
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
        Me.txtFerdig.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtFerdig.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtFerdig.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtFerdig.Location = New System.Drawing.Point(59, 120)
        Me.txtFerdig.MaxLength = 5
        Me.txtFerdig.Name = "txtFerdig"
        Me.txtFerdig.ReadOnly = True
        Me.txtFerdig.Size = New System.Drawing.Size(188, 20)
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
        Me.cboInnmeldt.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboInnmeldt.Location = New System.Drawing.Point(253, 94)
        Me.cboInnmeldt.Name = "cboInnmeldt"
        Me.cboInnmeldt.Size = New System.Drawing.Size(83, 20)
        Me.cboInnmeldt.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(8, 91)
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
        Me.Label3.Location = New System.Drawing.Point(8, 116)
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
        Me.txtKlokke.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtKlokke.AutoScrollMinSize = New System.Drawing.Size(0, 0)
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
        Me.cmdClose.Location = New System.Drawing.Point(570, 297)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "&Lukk"
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(489, 296)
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
        Me.GroupBox4.Controls.Add(Me.txtPasNavn)
        Me.GroupBox4.Controls.Add(Me.txtPasRef)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 114)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(344, 50)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Pasient/referanse"
        '
        'txtPasNavn
        '
        Me.txtPasNavn.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtPasNavn.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtPasNavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtPasNavn.Location = New System.Drawing.Point(11, 19)
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.Size = New System.Drawing.Size(325, 20)
        Me.txtPasNavn.TabIndex = 0
        Me.txtPasNavn.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'txtPasRef
        '
        Me.txtPasRef.Location = New System.Drawing.Point(9, 19)
        Me.txtPasRef.Name = "txtPasRef"
        Me.txtPasRef.Size = New System.Drawing.Size(65, 20)
        Me.txtPasRef.TabIndex = 0
        Me.txtPasRef.Visible = False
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
        Me.cboFerdig.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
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
        'frm_NyOrdre
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(662, 326)
        Me.Controls.Add(Me.txtKlokke)
        Me.Controls.Add(Me.txtTimebok)
        Me.Controls.Add(Me.cboFerdig)
        Me.Controls.Add(Me.GroupBox4)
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
        Me.Name = "frm_NyOrdre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registrer ny ordre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
