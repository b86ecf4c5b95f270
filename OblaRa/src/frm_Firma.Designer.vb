Option Strict Off
Option Explicit On
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Firma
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
    Public WithEvents txtEmail As System.Windows.Forms.TextBox
    Public WithEvents txtFax As System.Windows.Forms.TextBox
    Public WithEvents txtNavn As System.Windows.Forms.TextBox
    Public WithEvents txtAdr1 As System.Windows.Forms.TextBox
    Public WithEvents txtAdr2 As System.Windows.Forms.TextBox
    Public WithEvents txtPost As System.Windows.Forms.TextBox
    Public WithEvents txtSted As System.Windows.Forms.TextBox
    Public WithEvents txtTlf1 As System.Windows.Forms.TextBox
    Public WithEvents txtTlf2 As System.Windows.Forms.TextBox
    Public WithEvents txtOrgNr As System.Windows.Forms.TextBox
    Public WithEvents txtBankgiro As System.Windows.Forms.TextBox
    Public WithEvents txtPostgiro As System.Windows.Forms.TextBox
    Public WithEvents txtFaktDager As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents Label13 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents txtInkassodager As System.Windows.Forms.TextBox
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents txtPurredager As System.Windows.Forms.TextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents txtMva As System.Windows.Forms.TextBox
    Public WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents Firma As System.Windows.Forms.TabPage
    Friend WithEvents Logo As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents imgLogo As System.Windows.Forms.PictureBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents Fakturatekst As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtFakturaTekst As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtNDC As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtDeklarasjon As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Public WithEvents txtBankdager As System.Windows.Forms.TextBox
    Public WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents chkUseOcr As System.Windows.Forms.CheckBox
    Public WithEvents txtFaktGebyr As System.Windows.Forms.TextBox
    Public WithEvents Label20 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Firma))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Frame1 = New System.Windows.Forms.GroupBox()
        Me.txtFaktGebyr = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkUseOcr = New System.Windows.Forms.CheckBox()
        Me.txtBankdager = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtMva = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtPurredager = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtEmail = New System.Windows.Forms.TextBox()
        Me.txtFax = New System.Windows.Forms.TextBox()
        Me.txtNavn = New System.Windows.Forms.TextBox()
        Me.txtAdr1 = New System.Windows.Forms.TextBox()
        Me.txtAdr2 = New System.Windows.Forms.TextBox()
        Me.txtPost = New System.Windows.Forms.TextBox()
        Me.txtSted = New System.Windows.Forms.TextBox()
        Me.txtTlf1 = New System.Windows.Forms.TextBox()
        Me.txtTlf2 = New System.Windows.Forms.TextBox()
        Me.txtOrgNr = New System.Windows.Forms.TextBox()
        Me.txtBankgiro = New System.Windows.Forms.TextBox()
        Me.txtFaktDager = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtInkassodager = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtPostgiro = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.Firma = New System.Windows.Forms.TabPage()
        Me.Logo = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtNDC = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.imgLogo = New System.Windows.Forms.PictureBox()
        Me.Fakturatekst = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.txtDeklarasjon = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtFakturaTekst = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Frame1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.Firma.SuspendLayout()
        Me.Logo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Fakturatekst.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me.txtFaktGebyr)
        Me.Frame1.Controls.Add(Me.Label20)
        Me.Frame1.Controls.Add(Me.chkUseOcr)
        Me.Frame1.Controls.Add(Me.txtBankdager)
        Me.Frame1.Controls.Add(Me.Label19)
        Me.Frame1.Controls.Add(Me.Label14)
        Me.Frame1.Controls.Add(Me.txtMva)
        Me.Frame1.Controls.Add(Me.Label10)
        Me.Frame1.Controls.Add(Me.txtPurredager)
        Me.Frame1.Controls.Add(Me.Label8)
        Me.Frame1.Controls.Add(Me.txtEmail)
        Me.Frame1.Controls.Add(Me.txtFax)
        Me.Frame1.Controls.Add(Me.txtNavn)
        Me.Frame1.Controls.Add(Me.txtAdr1)
        Me.Frame1.Controls.Add(Me.txtAdr2)
        Me.Frame1.Controls.Add(Me.txtPost)
        Me.Frame1.Controls.Add(Me.txtSted)
        Me.Frame1.Controls.Add(Me.txtTlf1)
        Me.Frame1.Controls.Add(Me.txtTlf2)
        Me.Frame1.Controls.Add(Me.txtOrgNr)
        Me.Frame1.Controls.Add(Me.txtBankgiro)
        Me.Frame1.Controls.Add(Me.txtFaktDager)
        Me.Frame1.Controls.Add(Me.Label7)
        Me.Frame1.Controls.Add(Me.Label6)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label5)
        Me.Frame1.Controls.Add(Me.Label11)
        Me.Frame1.Controls.Add(Me.Label13)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(6, 3)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(414, 362)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        '
        'txtFaktGebyr
        '
        Me.txtFaktGebyr.AcceptsReturn = True
        Me.txtFaktGebyr.BackColor = System.Drawing.SystemColors.Window
        Me.txtFaktGebyr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFaktGebyr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFaktGebyr.Location = New System.Drawing.Point(124, 235)
        Me.txtFaktGebyr.MaxLength = 2
        Me.txtFaktGebyr.Name = "txtFaktGebyr"
        Me.txtFaktGebyr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFaktGebyr.Size = New System.Drawing.Size(25, 20)
        Me.txtFaktGebyr.TabIndex = 21
        Me.txtFaktGebyr.Text = "0"
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.Control
        Me.Label20.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label20.Location = New System.Drawing.Point(8, 235)
        Me.Label20.Name = "Label20"
        Me.Label20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label20.Size = New System.Drawing.Size(81, 17)
        Me.Label20.TabIndex = 20
        Me.Label20.Text = "Fakturagebyr"
        '
        'chkUseOcr
        '
        Me.chkUseOcr.AutoSize = True
        Me.chkUseOcr.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkUseOcr.Location = New System.Drawing.Point(285, 315)
        Me.chkUseOcr.Name = "chkUseOcr"
        Me.chkUseOcr.Size = New System.Drawing.Size(120, 17)
        Me.chkUseOcr.TabIndex = 28
        Me.chkUseOcr.Text = "Bruk KID på faktura"
        Me.chkUseOcr.UseVisualStyleBackColor = True
        '
        'txtBankdager
        '
        Me.txtBankdager.AcceptsReturn = True
        Me.txtBankdager.BackColor = System.Drawing.SystemColors.Window
        Me.txtBankdager.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBankdager.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBankdager.Location = New System.Drawing.Point(124, 287)
        Me.txtBankdager.MaxLength = 2
        Me.txtBankdager.Name = "txtBankdager"
        Me.txtBankdager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBankdager.Size = New System.Drawing.Size(25, 20)
        Me.txtBankdager.TabIndex = 25
        Me.txtBankdager.Text = "0"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Control
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(8, 287)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(81, 17)
        Me.Label19.TabIndex = 24
        Me.Label19.Text = "Bankdager"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(155, 213)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(177, 13)
        Me.Label14.TabIndex = 19
        Me.Label14.Text = "(Settes standard på alle nye kunder)"
        '
        'txtMva
        '
        Me.txtMva.AcceptsReturn = True
        Me.txtMva.BackColor = System.Drawing.SystemColors.Window
        Me.txtMva.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMva.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMva.Location = New System.Drawing.Point(124, 313)
        Me.txtMva.MaxLength = 2
        Me.txtMva.Name = "txtMva"
        Me.txtMva.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMva.Size = New System.Drawing.Size(25, 20)
        Me.txtMva.TabIndex = 27
        Me.txtMva.Text = "0"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.Control
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(8, 313)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(81, 17)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Mva sats"
        '
        'txtPurredager
        '
        Me.txtPurredager.AcceptsReturn = True
        Me.txtPurredager.BackColor = System.Drawing.SystemColors.Window
        Me.txtPurredager.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPurredager.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPurredager.Location = New System.Drawing.Point(124, 261)
        Me.txtPurredager.MaxLength = 2
        Me.txtPurredager.Name = "txtPurredager"
        Me.txtPurredager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPurredager.Size = New System.Drawing.Size(25, 20)
        Me.txtPurredager.TabIndex = 23
        Me.txtPurredager.Text = "0"
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 261)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 22
        Me.Label8.Text = "Forfall Purring"
        '
        'txtEmail
        '
        Me.txtEmail.AcceptsReturn = True
        Me.txtEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmail.Location = New System.Drawing.Point(124, 339)
        Me.txtEmail.MaxLength = 100
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmail.Size = New System.Drawing.Size(281, 20)
        Me.txtEmail.TabIndex = 30
        '
        'txtFax
        '
        Me.txtFax.AcceptsReturn = True
        Me.txtFax.BackColor = System.Drawing.SystemColors.Window
        Me.txtFax.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFax.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFax.Location = New System.Drawing.Point(124, 136)
        Me.txtFax.MaxLength = 20
        Me.txtFax.Name = "txtFax"
        Me.txtFax.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFax.Size = New System.Drawing.Size(81, 20)
        Me.txtFax.TabIndex = 12
        '
        'txtNavn
        '
        Me.txtNavn.AcceptsReturn = True
        Me.txtNavn.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.txtNavn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNavn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNavn.Location = New System.Drawing.Point(124, 16)
        Me.txtNavn.MaxLength = 100
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.ReadOnly = True
        Me.txtNavn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNavn.Size = New System.Drawing.Size(281, 20)
        Me.txtNavn.TabIndex = 1
        '
        'txtAdr1
        '
        Me.txtAdr1.AcceptsReturn = True
        Me.txtAdr1.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdr1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdr1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdr1.Location = New System.Drawing.Point(124, 40)
        Me.txtAdr1.MaxLength = 50
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdr1.Size = New System.Drawing.Size(281, 20)
        Me.txtAdr1.TabIndex = 3
        '
        'txtAdr2
        '
        Me.txtAdr2.AcceptsReturn = True
        Me.txtAdr2.BackColor = System.Drawing.SystemColors.Window
        Me.txtAdr2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAdr2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAdr2.Location = New System.Drawing.Point(124, 64)
        Me.txtAdr2.MaxLength = 0
        Me.txtAdr2.Name = "txtAdr2"
        Me.txtAdr2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAdr2.Size = New System.Drawing.Size(281, 20)
        Me.txtAdr2.TabIndex = 4
        '
        'txtPost
        '
        Me.txtPost.AcceptsReturn = True
        Me.txtPost.BackColor = System.Drawing.SystemColors.Window
        Me.txtPost.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPost.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPost.Location = New System.Drawing.Point(124, 88)
        Me.txtPost.MaxLength = 4
        Me.txtPost.Name = "txtPost"
        Me.txtPost.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPost.Size = New System.Drawing.Size(41, 20)
        Me.txtPost.TabIndex = 6
        '
        'txtSted
        '
        Me.txtSted.AcceptsReturn = True
        Me.txtSted.BackColor = System.Drawing.SystemColors.Window
        Me.txtSted.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSted.Location = New System.Drawing.Point(172, 88)
        Me.txtSted.MaxLength = 50
        Me.txtSted.Name = "txtSted"
        Me.txtSted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSted.Size = New System.Drawing.Size(233, 20)
        Me.txtSted.TabIndex = 7
        Me.txtSted.TabStop = False
        '
        'txtTlf1
        '
        Me.txtTlf1.AcceptsReturn = True
        Me.txtTlf1.BackColor = System.Drawing.SystemColors.Window
        Me.txtTlf1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTlf1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTlf1.Location = New System.Drawing.Point(124, 112)
        Me.txtTlf1.MaxLength = 20
        Me.txtTlf1.Name = "txtTlf1"
        Me.txtTlf1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTlf1.Size = New System.Drawing.Size(81, 20)
        Me.txtTlf1.TabIndex = 9
        '
        'txtTlf2
        '
        Me.txtTlf2.AcceptsReturn = True
        Me.txtTlf2.BackColor = System.Drawing.SystemColors.Window
        Me.txtTlf2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTlf2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTlf2.Location = New System.Drawing.Point(212, 112)
        Me.txtTlf2.MaxLength = 20
        Me.txtTlf2.Name = "txtTlf2"
        Me.txtTlf2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTlf2.Size = New System.Drawing.Size(81, 20)
        Me.txtTlf2.TabIndex = 10
        '
        'txtOrgNr
        '
        Me.txtOrgNr.AcceptsReturn = True
        Me.txtOrgNr.BackColor = System.Drawing.SystemColors.Window
        Me.txtOrgNr.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOrgNr.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOrgNr.Location = New System.Drawing.Point(124, 160)
        Me.txtOrgNr.MaxLength = 15
        Me.txtOrgNr.Name = "txtOrgNr"
        Me.txtOrgNr.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOrgNr.Size = New System.Drawing.Size(113, 20)
        Me.txtOrgNr.TabIndex = 14
        '
        'txtBankgiro
        '
        Me.txtBankgiro.AcceptsReturn = True
        Me.txtBankgiro.BackColor = System.Drawing.SystemColors.Window
        Me.txtBankgiro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBankgiro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBankgiro.Location = New System.Drawing.Point(124, 184)
        Me.txtBankgiro.MaxLength = 15
        Me.txtBankgiro.Name = "txtBankgiro"
        Me.txtBankgiro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBankgiro.Size = New System.Drawing.Size(113, 20)
        Me.txtBankgiro.TabIndex = 16
        '
        'txtFaktDager
        '
        Me.txtFaktDager.AcceptsReturn = True
        Me.txtFaktDager.BackColor = System.Drawing.SystemColors.Window
        Me.txtFaktDager.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFaktDager.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFaktDager.Location = New System.Drawing.Point(124, 210)
        Me.txtFaktDager.MaxLength = 2
        Me.txtFaktDager.Name = "txtFaktDager"
        Me.txtFaktDager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFaktDager.Size = New System.Drawing.Size(25, 20)
        Me.txtFaktDager.TabIndex = 18
        Me.txtFaktDager.Text = "0"
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 339)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "E-post"
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Org. nummer"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Firmanavn"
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
        Me.Label2.Text = "Adresse"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 88)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Post/Sted"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Telefon"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 136)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(81, 17)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Telefax"
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Control
        Me.Label11.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(8, 184)
        Me.Label11.Name = "Label11"
        Me.Label11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label11.Size = New System.Drawing.Size(81, 17)
        Me.Label11.TabIndex = 15
        Me.Label11.Text = "Bank konto"
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Control
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(8, 210)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(81, 17)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Forfall Faktura"
        '
        'txtInkassodager
        '
        Me.txtInkassodager.AcceptsReturn = True
        Me.txtInkassodager.BackColor = System.Drawing.SystemColors.Window
        Me.txtInkassodager.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInkassodager.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInkassodager.Location = New System.Drawing.Point(642, 315)
        Me.txtInkassodager.MaxLength = 2
        Me.txtInkassodager.Name = "txtInkassodager"
        Me.txtInkassodager.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInkassodager.Size = New System.Drawing.Size(25, 20)
        Me.txtInkassodager.TabIndex = 24
        Me.txtInkassodager.TabStop = False
        Me.txtInkassodager.Text = "0"
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.Control
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(526, 315)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(110, 17)
        Me.Label9.TabIndex = 23
        Me.Label9.Text = "Forfall Inkassovarsel"
        '
        'txtPostgiro
        '
        Me.txtPostgiro.AcceptsReturn = True
        Me.txtPostgiro.BackColor = System.Drawing.SystemColors.Window
        Me.txtPostgiro.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPostgiro.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostgiro.Location = New System.Drawing.Point(574, 236)
        Me.txtPostgiro.MaxLength = 15
        Me.txtPostgiro.Name = "txtPostgiro"
        Me.txtPostgiro.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPostgiro.Size = New System.Drawing.Size(113, 20)
        Me.txtPostgiro.TabIndex = 18
        Me.txtPostgiro.TabStop = False
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.Control
        Me.Label12.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label12.Location = New System.Drawing.Point(458, 236)
        Me.Label12.Name = "Label12"
        Me.Label12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label12.Size = New System.Drawing.Size(81, 17)
        Me.Label12.TabIndex = 17
        Me.Label12.Text = "Post konto"
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(262, 412)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(81, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(349, 412)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(81, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.Firma)
        Me.TabControl1.Controls.Add(Me.Logo)
        Me.TabControl1.Controls.Add(Me.Fakturatekst)
        Me.TabControl1.Location = New System.Drawing.Point(6, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(431, 400)
        Me.TabControl1.TabIndex = 2
        '
        'Firma
        '
        Me.Firma.Controls.Add(Me.Frame1)
        Me.Firma.Location = New System.Drawing.Point(4, 22)
        Me.Firma.Name = "Firma"
        Me.Firma.Padding = New System.Windows.Forms.Padding(3)
        Me.Firma.Size = New System.Drawing.Size(423, 374)
        Me.Firma.TabIndex = 0
        Me.Firma.Text = "Firma"
        Me.Firma.UseVisualStyleBackColor = True
        '
        'Logo
        '
        Me.Logo.Controls.Add(Me.GroupBox1)
        Me.Logo.Location = New System.Drawing.Point(4, 22)
        Me.Logo.Name = "Logo"
        Me.Logo.Padding = New System.Windows.Forms.Padding(3)
        Me.Logo.Size = New System.Drawing.Size(423, 374)
        Me.Logo.TabIndex = 1
        Me.Logo.Text = "Logo"
        Me.Logo.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.txtNDC)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Controls.Add(Me.cmdAdd)
        Me.GroupBox1.Controls.Add(Me.imgLogo)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 366)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(162, 181)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(217, 61)
        Me.Label17.TabIndex = 5
        Me.Label17.Text = "Dersom du er godkjent av NDC, kan NDC logoen skrives ut på ordre-sedler. Skriv in" &
    "n din NDC-kode for å aktivisere NDC logoen."
        '
        'txtNDC
        '
        Me.txtNDC.Location = New System.Drawing.Point(80, 178)
        Me.txtNDC.Name = "txtNDC"
        Me.txtNDC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(37)
        Me.txtNDC.Size = New System.Drawing.Size(76, 20)
        Me.txtNDC.TabIndex = 4
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(6, 181)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 3
        Me.Label16.Text = "NDC kode"
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(162, 48)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "Ta bort"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdAdd
        '
        Me.cmdAdd.Location = New System.Drawing.Point(162, 19)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(75, 23)
        Me.cmdAdd.TabIndex = 1
        Me.cmdAdd.Text = "Legg til"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'imgLogo
        '
        Me.imgLogo.BackColor = System.Drawing.Color.White
        Me.imgLogo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imgLogo.Location = New System.Drawing.Point(6, 19)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.Size(150, 150)
        Me.imgLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imgLogo.TabIndex = 0
        Me.imgLogo.TabStop = False
        Me.imgLogo.WaitOnLoad = True
        '
        'Fakturatekst
        '
        Me.Fakturatekst.Controls.Add(Me.GroupBox2)
        Me.Fakturatekst.Location = New System.Drawing.Point(4, 22)
        Me.Fakturatekst.Name = "Fakturatekst"
        Me.Fakturatekst.Size = New System.Drawing.Size(423, 374)
        Me.Fakturatekst.TabIndex = 2
        Me.Fakturatekst.Text = "Standardtekster"
        Me.Fakturatekst.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtDeklarasjon)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.txtFakturaTekst)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(413, 366)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'txtDeklarasjon
        '
        Me.txtDeklarasjon.Location = New System.Drawing.Point(9, 115)
        Me.txtDeklarasjon.MaxLength = 255
        Me.txtDeklarasjon.Multiline = True
        Me.txtDeklarasjon.Name = "txtDeklarasjon"
        Me.txtDeklarasjon.Size = New System.Drawing.Size(398, 60)
        Me.txtDeklarasjon.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(6, 99)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(63, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Deklarasjon"
        '
        'txtFakturaTekst
        '
        Me.txtFakturaTekst.Location = New System.Drawing.Point(9, 32)
        Me.txtFakturaTekst.MaxLength = 255
        Me.txtFakturaTekst.Multiline = True
        Me.txtFakturaTekst.Name = "txtFakturaTekst"
        Me.txtFakturaTekst.Size = New System.Drawing.Size(398, 60)
        Me.txtFakturaTekst.TabIndex = 1
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 16)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(66, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Fakturatekst"
        '
        'frm_Firma
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(444, 441)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtInkassodager)
        Me.Controls.Add(Me.txtPostgiro)
        Me.Controls.Add(Me.Label12)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Firma"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Firmainformasjon"
        Me.Frame1.ResumeLayout(False)
        Me.Frame1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.Firma.ResumeLayout(False)
        Me.Logo.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Fakturatekst.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region 
	
End Class
