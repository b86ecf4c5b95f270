Partial Public Class rpt_SamleFaktura
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()

        'This call is required by the ActiveReports Designer
        InitializeComponent()

        'Add any initialization code after InitializeComponent() call
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label41 As DataDynamics.ActiveReports.Label
    Private Label42 As DataDynamics.ActiveReports.Label
    Private txtNo As DataDynamics.ActiveReports.TextBox
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private txtForfall As DataDynamics.ActiveReports.TextBox
    Private Label43 As DataDynamics.ActiveReports.Label
    Private Label As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtTotalsum As DataDynamics.ActiveReports.TextBox
    Private Label3 As DataDynamics.ActiveReports.Label
    Private txtFakturaTekst As DataDynamics.ActiveReports.TextBox
    Private Label50 As DataDynamics.ActiveReports.Label
    Private Label51 As DataDynamics.ActiveReports.Label
    Private Field1 As DataDynamics.ActiveReports.TextBox
    Private Field2 As DataDynamics.ActiveReports.TextBox
    Private Field3 As DataDynamics.ActiveReports.TextBox
    Private Label52 As DataDynamics.ActiveReports.Label
    Private C12 As DataDynamics.ActiveReports.TextBox
    Private C22 As DataDynamics.ActiveReports.TextBox
    Private C32 As DataDynamics.ActiveReports.TextBox
    Private C42 As DataDynamics.ActiveReports.TextBox
    Private Field10 As DataDynamics.ActiveReports.TextBox
    Private Field11 As DataDynamics.ActiveReports.TextBox
    Private Field12 As DataDynamics.ActiveReports.TextBox
    Private Field13 As DataDynamics.ActiveReports.TextBox
    Private Field14 As DataDynamics.ActiveReports.TextBox
    Private Ore As DataDynamics.ActiveReports.TextBox
    Private Kr As DataDynamics.ActiveReports.TextBox
    Private Konto As DataDynamics.ActiveReports.TextBox
    Private Field15 As DataDynamics.ActiveReports.TextBox
    Private txtKroner As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubReport As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtJobbNr1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtPasNavn1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtInnmeldt1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtFaktHon1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRabBel1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtMvaSats1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMvaBel As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtNonMvaRabBel As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMvaRabBel As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label10 As DataDynamics.ActiveReports.Label
    Private WithEvents Label13 As DataDynamics.ActiveReports.Label
    Private WithEvents Label14 As DataDynamics.ActiveReports.Label
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox6 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox7 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label15 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRab1 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblRab2 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtNetto As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtRab As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line3 As DataDynamics.ActiveReports.Line
    Friend WithEvents txtRabSum As DataDynamics.ActiveReports.TextBox
    Friend WithEvents lblAkonto As DataDynamics.ActiveReports.Label
    Friend WithEvents txtAkonto As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
    Friend WithEvents SubReport1 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtDekl As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKundenr2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents txtKundenr As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents lblFaktGebyr As DataDynamics.ActiveReports.Label
    Friend WithEvents txtGebyrBel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGebyrNonMvaBel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGebyrMvaBel As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtGebyrSum As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtModulus As DataDynamics.ActiveReports.TextBox
    Private txtOcr As DataDynamics.ActiveReports.TextBox
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_SamleFaktura))
        Me.Detail = New DataDynamics.ActiveReports.Detail()
        Me.txtJobbNr1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtPasNavn1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtInnmeldt1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtFaktHon1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtRabBel1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtMvaSats1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox()
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Label41 = New DataDynamics.ActiveReports.Label()
        Me.Label42 = New DataDynamics.ActiveReports.Label()
        Me.txtNo = New DataDynamics.ActiveReports.TextBox()
        Me.txtDato = New DataDynamics.ActiveReports.TextBox()
        Me.txtForfall = New DataDynamics.ActiveReports.TextBox()
        Me.Label43 = New DataDynamics.ActiveReports.Label()
        Me.SubReport = New DataDynamics.ActiveReports.SubReport()
        Me.txtKundenr = New DataDynamics.ActiveReports.TextBox()
        Me.Label6 = New DataDynamics.ActiveReports.Label()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Label50 = New DataDynamics.ActiveReports.Label()
        Me.Label51 = New DataDynamics.ActiveReports.Label()
        Me.Field1 = New DataDynamics.ActiveReports.TextBox()
        Me.Field2 = New DataDynamics.ActiveReports.TextBox()
        Me.Field3 = New DataDynamics.ActiveReports.TextBox()
        Me.Label52 = New DataDynamics.ActiveReports.Label()
        Me.C12 = New DataDynamics.ActiveReports.TextBox()
        Me.C22 = New DataDynamics.ActiveReports.TextBox()
        Me.C32 = New DataDynamics.ActiveReports.TextBox()
        Me.C42 = New DataDynamics.ActiveReports.TextBox()
        Me.Field10 = New DataDynamics.ActiveReports.TextBox()
        Me.Field11 = New DataDynamics.ActiveReports.TextBox()
        Me.Field12 = New DataDynamics.ActiveReports.TextBox()
        Me.Field13 = New DataDynamics.ActiveReports.TextBox()
        Me.Field14 = New DataDynamics.ActiveReports.TextBox()
        Me.Ore = New DataDynamics.ActiveReports.TextBox()
        Me.Kr = New DataDynamics.ActiveReports.TextBox()
        Me.Konto = New DataDynamics.ActiveReports.TextBox()
        Me.Field15 = New DataDynamics.ActiveReports.TextBox()
        Me.txtKroner = New DataDynamics.ActiveReports.TextBox()
        Me.txtOcr = New DataDynamics.ActiveReports.TextBox()
        Me.txtKundenr2 = New DataDynamics.ActiveReports.TextBox()
        Me.Label5 = New DataDynamics.ActiveReports.Label()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.Label = New DataDynamics.ActiveReports.Label()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label10 = New DataDynamics.ActiveReports.Label()
        Me.Label13 = New DataDynamics.ActiveReports.Label()
        Me.Label14 = New DataDynamics.ActiveReports.Label()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        Me.lblAkonto = New DataDynamics.ActiveReports.Label()
        Me.txtAkonto = New DataDynamics.ActiveReports.TextBox()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.txtTotalsum = New DataDynamics.ActiveReports.TextBox()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.txtFakturaTekst = New DataDynamics.ActiveReports.TextBox()
        Me.txtMvaBel = New DataDynamics.ActiveReports.TextBox()
        Me.txtNonMvaRabBel = New DataDynamics.ActiveReports.TextBox()
        Me.txtMvaRabBel = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox5 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox6 = New DataDynamics.ActiveReports.TextBox()
        Me.TextBox7 = New DataDynamics.ActiveReports.TextBox()
        Me.Label15 = New DataDynamics.ActiveReports.Label()
        Me.lblRab1 = New DataDynamics.ActiveReports.Label()
        Me.lblRab2 = New DataDynamics.ActiveReports.Label()
        Me.txtNetto = New DataDynamics.ActiveReports.TextBox()
        Me.txtRab = New DataDynamics.ActiveReports.TextBox()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.Line3 = New DataDynamics.ActiveReports.Line()
        Me.txtRabSum = New DataDynamics.ActiveReports.TextBox()
        Me.txtDekl = New DataDynamics.ActiveReports.TextBox()
        Me.lblFaktGebyr = New DataDynamics.ActiveReports.Label()
        Me.txtGebyrBel = New DataDynamics.ActiveReports.TextBox()
        Me.txtGebyrNonMvaBel = New DataDynamics.ActiveReports.TextBox()
        Me.txtGebyrMvaBel = New DataDynamics.ActiveReports.TextBox()
        Me.txtGebyrSum = New DataDynamics.ActiveReports.TextBox()
        Me.GroupHeader2 = New DataDynamics.ActiveReports.GroupHeader()
        Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter()
        Me.SubReport1 = New DataDynamics.ActiveReports.SubReport()
        Me.txtModulus = New DataDynamics.ActiveReports.TextBox()
        CType(Me.txtJobbNr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasNavn1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInnmeldt1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFaktHon1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRabBel1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMvaSats1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKundenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKroner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKundenr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblAkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAkonto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalsum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFakturaTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMvaBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNonMvaRabBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMvaRabBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRab1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRab2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNetto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRabSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDekl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblFaktGebyr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGebyrBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGebyrNonMvaBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGebyrMvaBel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGebyrSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModulus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.1968504!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtJobbNr1, Me.txtPasNavn1, Me.txtInnmeldt1, Me.txtFaktHon1, Me.txtRabBel1, Me.txtMvaSats1, Me.TextBox1, Me.TextBox2, Me.TextBox3})
        Me.Detail.Height = 0.1931922!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtJobbNr1
        '
        Me.txtJobbNr1.DataField = "JobbNr"
        Me.txtJobbNr1.Height = 0.1968504!
        Me.txtJobbNr1.Left = 0.7874016!
        Me.txtJobbNr1.Name = "txtJobbNr1"
        Me.txtJobbNr1.Style = "font-size: 8pt"
        Me.txtJobbNr1.Text = "txtJobbNr1"
        Me.txtJobbNr1.Top = 0!
        Me.txtJobbNr1.Width = 0.5905512!
        '
        'txtPasNavn1
        '
        Me.txtPasNavn1.CanGrow = False
        Me.txtPasNavn1.DataField = "PasNavn"
        Me.txtPasNavn1.Height = 0.1968504!
        Me.txtPasNavn1.Left = 1.476378!
        Me.txtPasNavn1.Name = "txtPasNavn1"
        Me.txtPasNavn1.Style = "font-size: 8pt"
        Me.txtPasNavn1.Text = "txtPasNavn1"
        Me.txtPasNavn1.Top = 0!
        Me.txtPasNavn1.Width = 1.968504!
        '
        'txtInnmeldt1
        '
        Me.txtInnmeldt1.DataField = "Ferdig"
        Me.txtInnmeldt1.Height = 0.1968504!
        Me.txtInnmeldt1.Left = 0!
        Me.txtInnmeldt1.Name = "txtInnmeldt1"
        Me.txtInnmeldt1.OutputFormat = resources.GetString("txtInnmeldt1.OutputFormat")
        Me.txtInnmeldt1.Style = "font-size: 8pt"
        Me.txtInnmeldt1.Text = "txtInnmeldt1"
        Me.txtInnmeldt1.Top = 0!
        Me.txtInnmeldt1.Width = 0.6889763!
        '
        'txtFaktHon1
        '
        Me.txtFaktHon1.DataField = "TotalSum"
        Me.txtFaktHon1.Height = 0.1968504!
        Me.txtFaktHon1.Left = 6.200788!
        Me.txtFaktHon1.Name = "txtFaktHon1"
        Me.txtFaktHon1.OutputFormat = resources.GetString("txtFaktHon1.OutputFormat")
        Me.txtFaktHon1.Style = "text-align: right; font-size: 8pt"
        Me.txtFaktHon1.Text = "txtFaktHon1"
        Me.txtFaktHon1.Top = 0!
        Me.txtFaktHon1.Width = 0.7874013!
        '
        'txtRabBel1
        '
        Me.txtRabBel1.DataField = "RabBel"
        Me.txtRabBel1.Height = 0.2!
        Me.txtRabBel1.Left = 0.1968504!
        Me.txtRabBel1.Name = "txtRabBel1"
        Me.txtRabBel1.Text = "0"
        Me.txtRabBel1.Top = 0.2952756!
        Me.txtRabBel1.Width = 1.0!
        '
        'txtMvaSats1
        '
        Me.txtMvaSats1.DataField = "MvaSats"
        Me.txtMvaSats1.Height = 0.2!
        Me.txtMvaSats1.Left = 1.279528!
        Me.txtMvaSats1.Name = "txtMvaSats1"
        Me.txtMvaSats1.Text = "0"
        Me.txtMvaSats1.Top = 0.2952756!
        Me.txtMvaSats1.Width = 1.0!
        '
        'TextBox1
        '
        Me.TextBox1.DataField = "MvaBel"
        Me.TextBox1.Height = 0.1968504!
        Me.TextBox1.Left = 5.413386!
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = resources.GetString("TextBox1.OutputFormat")
        Me.TextBox1.Style = "text-align: right; font-size: 8pt"
        Me.TextBox1.Text = "txtFaktHon1"
        Me.TextBox1.Top = 0!
        Me.TextBox1.Width = 0.7874013!
        '
        'TextBox2
        '
        Me.TextBox2.DataField = "NonMvaHon"
        Me.TextBox2.Height = 0.1968504!
        Me.TextBox2.Left = 4.625985!
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = resources.GetString("TextBox2.OutputFormat")
        Me.TextBox2.Style = "text-align: right; font-size: 8pt"
        Me.TextBox2.Text = "txtFaktHon1"
        Me.TextBox2.Top = 0!
        Me.TextBox2.Width = 0.7874013!
        '
        'TextBox3
        '
        Me.TextBox3.DataField = "MvaHon"
        Me.TextBox3.Height = 0.1968504!
        Me.TextBox3.Left = 3.838583!
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = resources.GetString("TextBox3.OutputFormat")
        Me.TextBox3.Style = "text-align: right; font-size: 8pt"
        Me.TextBox3.Text = "txtFaktHon1"
        Me.TextBox3.Top = 0!
        Me.TextBox3.Width = 0.7874013!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label41, Me.Label42, Me.txtNo, Me.txtDato, Me.txtForfall, Me.Label43, Me.SubReport, Me.txtKundenr, Me.Label6})
        Me.PageHeader.Height = 2.558333!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.2951389!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.03937!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 0; font-size: 14.5pt"
        Me.Label1.Text = "Faktura"
        Me.Label1.Top = 0.1181102!
        Me.Label1.Width = 1.96875!
        '
        'Label41
        '
        Me.Label41.Height = 0.1965278!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 5.03937!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "ddo-char-set: 0"
        Me.Label41.Text = "Dato"
        Me.Label41.Top = 0.7874016!
        Me.Label41.Width = 0.7875!
        '
        'Label42
        '
        Me.Label42.Height = 0.1965278!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 5.03937!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "ddo-char-set: 0"
        Me.Label42.Text = "Fakturanr."
        Me.Label42.Top = 0.511811!
        Me.Label42.Width = 0.7875!
        '
        'txtNo
        '
        Me.txtNo.DataField = "Nr"
        Me.txtNo.Height = 0.1965278!
        Me.txtNo.Left = 5.944882!
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Style = "ddo-char-set: 0"
        Me.txtNo.Text = "Nr"
        Me.txtNo.Top = 0.511811!
        Me.txtNo.Width = 0.9840278!
        '
        'txtDato
        '
        Me.txtDato.DataField = "Dato"
        Me.txtDato.Height = 0.1965278!
        Me.txtDato.Left = 5.944882!
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = resources.GetString("txtDato.OutputFormat")
        Me.txtDato.Style = "ddo-char-set: 0"
        Me.txtDato.Text = "Dato"
        Me.txtDato.Top = 0.7874016!
        Me.txtDato.Width = 0.9840278!
        '
        'txtForfall
        '
        Me.txtForfall.DataField = "Forfall"
        Me.txtForfall.Height = 0.1972222!
        Me.txtForfall.Left = 5.944882!
        Me.txtForfall.Name = "txtForfall"
        Me.txtForfall.OutputFormat = resources.GetString("txtForfall.OutputFormat")
        Me.txtForfall.Style = "ddo-char-set: 0"
        Me.txtForfall.Text = "Forfall"
        Me.txtForfall.Top = 1.062992!
        Me.txtForfall.Width = 0.9840278!
        '
        'Label43
        '
        Me.Label43.Height = 0.1972222!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 5.03937!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "ddo-char-set: 0"
        Me.Label43.Text = "Forfall"
        Me.Label43.Top = 1.062992!
        Me.Label43.Width = 0.7875!
        '
        'SubReport
        '
        Me.SubReport.CloseBorder = False
        Me.SubReport.Height = 2.362205!
        Me.SubReport.Left = 0!
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Top = 0.1181102!
        Me.SubReport.Width = 4.92126!
        '
        'txtKundenr
        '
        Me.txtKundenr.DataField = "Kundenr"
        Me.txtKundenr.Height = 0.1965278!
        Me.txtKundenr.Left = 5.944882!
        Me.txtKundenr.Name = "txtKundenr"
        Me.txtKundenr.OutputFormat = My.Resources.Resources.String1
        Me.txtKundenr.Style = "ddo-char-set: 0"
        Me.txtKundenr.Text = "Kundenr"
        Me.txtKundenr.Top = 1.377953!
        Me.txtKundenr.Width = 0.9847222!
        '
        'Label6
        '
        Me.Label6.Height = 0.1965278!
        Me.Label6.HyperLink = Nothing
        Me.Label6.Left = 5.03937!
        Me.Label6.Name = "Label6"
        Me.Label6.Style = "ddo-char-set: 0"
        Me.Label6.Text = "Kundenr."
        Me.Label6.Top = 1.377953!
        Me.Label6.Width = 0.7875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label50, Me.Label51, Me.Field1, Me.Field2, Me.Field3, Me.Label52, Me.C12, Me.C22, Me.C32, Me.C42, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Ore, Me.Kr, Me.Konto, Me.Field15, Me.txtKroner, Me.txtOcr, Me.txtKundenr2, Me.Label5, Me.txtModulus})
        Me.PageFooter.Height = 4.71875!
        Me.PageFooter.Name = "PageFooter"
        '
        'Label50
        '
        Me.Label50.Height = 0.1972222!
        Me.Label50.HyperLink = Nothing
        Me.Label50.Left = 0.0625!
        Me.Label50.Name = "Label50"
        Me.Label50.Style = "ddo-char-set: 0"
        Me.Label50.Text = "Dato"
        Me.Label50.Top = 1.270139!
        Me.Label50.Width = 0.7875!
        '
        'Label51
        '
        Me.Label51.Height = 0.1965278!
        Me.Label51.HyperLink = Nothing
        Me.Label51.Left = 0.0625!
        Me.Label51.Name = "Label51"
        Me.Label51.Style = "ddo-char-set: 0"
        Me.Label51.Text = "Fakturanr."
        Me.Label51.Top = 1.073611!
        Me.Label51.Width = 0.7875!
        '
        'Field1
        '
        Me.Field1.DataField = "Nr"
        Me.Field1.Height = 0.1965278!
        Me.Field1.Left = 0.9479167!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "ddo-char-set: 0"
        Me.Field1.Text = "Nr"
        Me.Field1.Top = 1.073611!
        Me.Field1.Width = 0.9847222!
        '
        'Field2
        '
        Me.Field2.DataField = "Dato"
        Me.Field2.Height = 0.1972222!
        Me.Field2.Left = 0.9479167!
        Me.Field2.Name = "Field2"
        Me.Field2.OutputFormat = resources.GetString("Field2.OutputFormat")
        Me.Field2.Style = "ddo-char-set: 0"
        Me.Field2.Text = "Dato"
        Me.Field2.Top = 1.270139!
        Me.Field2.Width = 0.9847222!
        '
        'Field3
        '
        Me.Field3.DataField = "Forfall"
        Me.Field3.Height = 0.1965278!
        Me.Field3.Left = 0.9479167!
        Me.Field3.Name = "Field3"
        Me.Field3.OutputFormat = resources.GetString("Field3.OutputFormat")
        Me.Field3.Style = "ddo-char-set: 0"
        Me.Field3.Text = "Forfall"
        Me.Field3.Top = 1.467361!
        Me.Field3.Width = 0.9847222!
        '
        'Label52
        '
        Me.Label52.Height = 0.1965278!
        Me.Label52.HyperLink = Nothing
        Me.Label52.Left = 0.0625!
        Me.Label52.Name = "Label52"
        Me.Label52.Style = "ddo-char-set: 0"
        Me.Label52.Text = "Forfall"
        Me.Label52.Top = 1.467361!
        Me.Label52.Width = 0.7875!
        '
        'C12
        '
        Me.C12.Height = 0.1972222!
        Me.C12.Left = 3.900694!
        Me.C12.Name = "C12"
        Me.C12.Style = "ddo-char-set: 0"
        Me.C12.Text = Nothing
        Me.C12.Top = 2.254167!
        Me.C12.Width = 2.3625!
        '
        'C22
        '
        Me.C22.Height = 0.1965278!
        Me.C22.Left = 3.900694!
        Me.C22.Name = "C22"
        Me.C22.Style = "ddo-char-set: 0"
        Me.C22.Text = Nothing
        Me.C22.Top = 2.451389!
        Me.C22.Width = 2.3625!
        '
        'C32
        '
        Me.C32.Height = 0.1972222!
        Me.C32.Left = 3.900694!
        Me.C32.Name = "C32"
        Me.C32.Style = "ddo-char-set: 0"
        Me.C32.Text = Nothing
        Me.C32.Top = 2.647917!
        Me.C32.Width = 2.3625!
        '
        'C42
        '
        Me.C42.Height = 0.1965278!
        Me.C42.Left = 3.900694!
        Me.C42.Name = "C42"
        Me.C42.Style = "ddo-char-set: 0"
        Me.C42.Text = Nothing
        Me.C42.Top = 2.845139!
        Me.C42.Width = 2.3625!
        '
        'Field10
        '
        Me.Field10.DataField = "Firma"
        Me.Field10.Height = 0.1972222!
        Me.Field10.Left = 0.0625!
        Me.Field10.Name = "Field10"
        Me.Field10.Style = "ddo-char-set: 0"
        Me.Field10.Text = "Firma"
        Me.Field10.Top = 2.254167!
        Me.Field10.Width = 2.361805!
        '
        'Field11
        '
        Me.Field11.DataField = "Adr1"
        Me.Field11.Height = 0.1965278!
        Me.Field11.Left = 0.0625!
        Me.Field11.Name = "Field11"
        Me.Field11.Style = "ddo-char-set: 0"
        Me.Field11.Text = "Adr1"
        Me.Field11.Top = 2.451389!
        Me.Field11.Width = 2.361805!
        '
        'Field12
        '
        Me.Field12.DataField = "Adr2"
        Me.Field12.Height = 0.1972222!
        Me.Field12.Left = 0.0625!
        Me.Field12.Name = "Field12"
        Me.Field12.Style = "ddo-char-set: 0"
        Me.Field12.Text = "Adr2"
        Me.Field12.Top = 2.647917!
        Me.Field12.Width = 2.361805!
        '
        'Field13
        '
        Me.Field13.DataField = "Post"
        Me.Field13.Height = 0.1965278!
        Me.Field13.Left = 0.0625!
        Me.Field13.Name = "Field13"
        Me.Field13.Style = "ddo-char-set: 0"
        Me.Field13.Text = "Post"
        Me.Field13.Top = 2.845139!
        Me.Field13.Width = 0.4916667!
        '
        'Field14
        '
        Me.Field14.DataField = "Poststedsnavn"
        Me.Field14.Height = 0.1965278!
        Me.Field14.Left = 0.6527778!
        Me.Field14.Name = "Field14"
        Me.Field14.Style = "ddo-char-set: 0"
        Me.Field14.Text = "Poststedsnavn"
        Me.Field14.Top = 2.845139!
        Me.Field14.Width = 1.771528!
        '
        'Ore
        '
        Me.Ore.Height = 0.1972222!
        Me.Ore.Left = 3.625!
        Me.Ore.Name = "Ore"
        Me.Ore.Style = "ddo-char-set: 2; font-size: 9.75pt; font-family: OCR-B-10 BT"
        Me.Ore.Text = "00"
        Me.Ore.Top = 3.75!
        Me.Ore.Width = 0.2135831!
        '
        'Kr
        '
        Me.Kr.Height = 0.1972222!
        Me.Kr.Left = 2.625!
        Me.Kr.Name = "Kr"
        Me.Kr.Style = "ddo-char-set: 2; text-align: right; font-size: 9.75pt; font-family: OCR-B-10 BT"
        Me.Kr.Text = "0"
        Me.Kr.Top = 3.75!
        Me.Kr.Width = 0.7875!
        '
        'Konto
        '
        Me.Konto.Height = 0.1972222!
        Me.Konto.Left = 4.5!
        Me.Konto.Name = "Konto"
        Me.Konto.Style = "ddo-char-set: 2; font-size: 9.75pt; font-family: OCR-B-10 BT"
        Me.Konto.Text = Nothing
        Me.Konto.Top = 3.75!
        Me.Konto.Width = 1.476389!
        '
        'Field15
        '
        Me.Field15.DataField = "Forfall"
        Me.Field15.Height = 0.1972222!
        Me.Field15.Left = 5.838889!
        Me.Field15.Name = "Field15"
        Me.Field15.OutputFormat = resources.GetString("Field15.OutputFormat")
        Me.Field15.Style = "ddo-char-set: 0; text-align: right"
        Me.Field15.Text = "Forfall"
        Me.Field15.Top = 0.875!
        Me.Field15.Width = 0.9840278!
        '
        'txtKroner
        '
        Me.txtKroner.Height = 0.1972222!
        Me.txtKroner.Left = 2.838889!
        Me.txtKroner.Name = "txtKroner"
        Me.txtKroner.OutputFormat = resources.GetString("txtKroner.OutputFormat")
        Me.txtKroner.Style = "ddo-char-set: 0; text-align: right"
        Me.txtKroner.Text = Nothing
        Me.txtKroner.Top = 0.375!
        Me.txtKroner.Width = 0.9847222!
        '
        'txtOcr
        '
        Me.txtOcr.DataField = "Ocr"
        Me.txtOcr.Height = 0.1972222!
        Me.txtOcr.Left = 0.125!
        Me.txtOcr.Name = "txtOcr"
        Me.txtOcr.Style = "ddo-char-set: 2; text-align: right; font-size: 9.75pt; font-family: OCR-B-10 BT"
        Me.txtOcr.Text = Nothing
        Me.txtOcr.Top = 3.75!
        Me.txtOcr.Width = 2.038889!
        '
        'txtKundenr2
        '
        Me.txtKundenr2.DataField = "Kundenr"
        Me.txtKundenr2.Height = 0.1965278!
        Me.txtKundenr2.Left = 0.9448819!
        Me.txtKundenr2.Name = "txtKundenr2"
        Me.txtKundenr2.OutputFormat = My.Resources.Resources.String1
        Me.txtKundenr2.Style = "ddo-char-set: 0"
        Me.txtKundenr2.Text = "Kundenr"
        Me.txtKundenr2.Top = 1.653543!
        Me.txtKundenr2.Width = 0.9847222!
        '
        'Label5
        '
        Me.Label5.Height = 0.1965278!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.07874016!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "ddo-char-set: 0"
        Me.Label5.Text = "Kundenr."
        Me.Label5.Top = 1.653543!
        Me.Label5.Width = 0.7875!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.ColumnLayout = False
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label, Me.Label2, Me.Label4, Me.Line1, Me.Label10, Me.Label13, Me.Label14})
        Me.GroupHeader1.Height = 0.1968504!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label
        '
        Me.Label.Height = 0.1968504!
        Me.Label.HyperLink = Nothing
        Me.Label.Left = 0.7874016!
        Me.Label.Name = "Label"
        Me.Label.Style = "font-weight: bold; font-size: 8pt"
        Me.Label.Text = "Ordre"
        Me.Label.Top = 0!
        Me.Label.Width = 0.5905512!
        '
        'Label2
        '
        Me.Label2.Height = 0.1968504!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 6.200788!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "text-align: right; font-weight: bold; font-size: 8pt"
        Me.Label2.Text = "Totalt"
        Me.Label2.Top = 0!
        Me.Label2.Width = 0.7874013!
        '
        'Label4
        '
        Me.Label4.Height = 0.1968504!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-weight: bold; font-size: 8pt"
        Me.Label4.Text = "Dato"
        Me.Label4.Top = 0!
        Me.Label4.Width = 0.6889765!
        '
        'Line1
        '
        Me.Line1.Height = 0!
        Me.Line1.Left = 0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.1968504!
        Me.Line1.Width = 6.988189!
        Me.Line1.X1 = 0!
        Me.Line1.X2 = 6.988189!
        Me.Line1.Y1 = 0.1968504!
        Me.Line1.Y2 = 0.1968504!
        '
        'Label10
        '
        Me.Label10.Height = 0.1968504!
        Me.Label10.HyperLink = Nothing
        Me.Label10.Left = 5.413386!
        Me.Label10.Name = "Label10"
        Me.Label10.Style = "text-align: right; font-weight: bold; font-size: 8pt"
        Me.Label10.Text = "Mva"
        Me.Label10.Top = 0!
        Me.Label10.Width = 0.7874013!
        '
        'Label13
        '
        Me.Label13.Height = 0.1968504!
        Me.Label13.HyperLink = Nothing
        Me.Label13.Left = 4.625985!
        Me.Label13.Name = "Label13"
        Me.Label13.Style = "text-align: right; font-weight: bold; font-size: 8pt"
        Me.Label13.Text = "Avgiftsfritt"
        Me.Label13.Top = 0!
        Me.Label13.Width = 0.7874013!
        '
        'Label14
        '
        Me.Label14.Height = 0.1968504!
        Me.Label14.HyperLink = Nothing
        Me.Label14.Left = 3.641732!
        Me.Label14.Name = "Label14"
        Me.Label14.Style = "text-align: right; font-weight: bold; font-size: 8pt"
        Me.Label14.Text = "Avgiftsgrunnlag"
        Me.Label14.Top = 0!
        Me.Label14.Width = 0.9842518!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.ColumnLayout = False
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblAkonto, Me.txtAkonto, Me.Line2, Me.txtTotalsum, Me.Label3, Me.txtFakturaTekst, Me.txtMvaBel, Me.txtNonMvaRabBel, Me.txtMvaRabBel, Me.TextBox4, Me.TextBox5, Me.TextBox6, Me.TextBox7, Me.Label15, Me.lblRab1, Me.lblRab2, Me.txtNetto, Me.txtRab, Me.Line4, Me.Line3, Me.txtRabSum, Me.txtDekl, Me.lblFaktGebyr, Me.txtGebyrBel, Me.txtGebyrNonMvaBel, Me.txtGebyrMvaBel, Me.txtGebyrSum})
        Me.GroupFooter1.Height = 2.018044!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'lblAkonto
        '
        Me.lblAkonto.Height = 0.1979167!
        Me.lblAkonto.HyperLink = Nothing
        Me.lblAkonto.Left = 0.6889763!
        Me.lblAkonto.Name = "lblAkonto"
        Me.lblAkonto.Style = "font-size: 8pt"
        Me.lblAkonto.Text = "Á konto innbetaling"
        Me.lblAkonto.Top = 0.6889763!
        Me.lblAkonto.Visible = False
        Me.lblAkonto.Width = 2.260417!
        '
        'txtAkonto
        '
        Me.txtAkonto.Height = 0.1979167!
        Me.txtAkonto.Left = 6.200788!
        Me.txtAkonto.Name = "txtAkonto"
        Me.txtAkonto.Style = "text-align: right; font-size: 8pt"
        Me.txtAkonto.Text = Nothing
        Me.txtAkonto.Top = 0.6889763!
        Me.txtAkonto.Visible = False
        Me.txtAkonto.Width = 0.78125!
        '
        'Line2
        '
        Me.Line2.Height = 0!
        Me.Line2.Left = 0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0!
        Me.Line2.Width = 6.988194!
        Me.Line2.X1 = 0!
        Me.Line2.X2 = 6.988194!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0!
        '
        'txtTotalsum
        '
        Me.txtTotalsum.Height = 0.1965278!
        Me.txtTotalsum.Left = 6.003936!
        Me.txtTotalsum.Name = "txtTotalsum"
        Me.txtTotalsum.OutputFormat = resources.GetString("txtTotalsum.OutputFormat")
        Me.txtTotalsum.Style = "ddo-char-set: 0; text-align: right; font-weight: bold; font-size: 8pt"
        Me.txtTotalsum.Text = Nothing
        Me.txtTotalsum.Top = 1.094095!
        Me.txtTotalsum.Width = 0.9840278!
        '
        'Label3
        '
        Me.Label3.Height = 0.1968504!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 4.625985!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; font-size: 8pt"
        Me.Label3.Text = "Totalt fakturabeløp"
        Me.Label3.Top = 1.094095!
        Me.Label3.Width = 1.279528!
        '
        'txtFakturaTekst
        '
        Me.txtFakturaTekst.Height = 0.1968504!
        Me.txtFakturaTekst.Left = 0.09842473!
        Me.txtFakturaTekst.Name = "txtFakturaTekst"
        Me.txtFakturaTekst.Style = "font-size: 8pt"
        Me.txtFakturaTekst.Text = Nothing
        Me.txtFakturaTekst.Top = 1.684646!
        Me.txtFakturaTekst.Width = 6.889764!
        '
        'txtMvaBel
        '
        Me.txtMvaBel.Height = 0.1968504!
        Me.txtMvaBel.Left = 5.413386!
        Me.txtMvaBel.Name = "txtMvaBel"
        Me.txtMvaBel.Style = "text-align: right; font-size: 8pt"
        Me.txtMvaBel.Text = Nothing
        Me.txtMvaBel.Top = 0.492126!
        Me.txtMvaBel.Width = 0.7874015!
        '
        'txtNonMvaRabBel
        '
        Me.txtNonMvaRabBel.Height = 0.1968504!
        Me.txtNonMvaRabBel.Left = 4.625985!
        Me.txtNonMvaRabBel.Name = "txtNonMvaRabBel"
        Me.txtNonMvaRabBel.Style = "text-align: right; font-size: 8pt"
        Me.txtNonMvaRabBel.Text = Nothing
        Me.txtNonMvaRabBel.Top = 0.492126!
        Me.txtNonMvaRabBel.Width = 0.7874014!
        '
        'txtMvaRabBel
        '
        Me.txtMvaRabBel.Height = 0.1968504!
        Me.txtMvaRabBel.Left = 3.838583!
        Me.txtMvaRabBel.Name = "txtMvaRabBel"
        Me.txtMvaRabBel.Style = "text-align: right; font-size: 8pt"
        Me.txtMvaRabBel.Text = Nothing
        Me.txtMvaRabBel.Top = 0.492126!
        Me.txtMvaRabBel.Width = 0.7874017!
        '
        'TextBox4
        '
        Me.TextBox4.DataField = "TotalSum"
        Me.TextBox4.Height = 0.1968504!
        Me.TextBox4.Left = 6.200788!
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = resources.GetString("TextBox4.OutputFormat")
        Me.TextBox4.Style = "text-align: right; font-size: 8pt"
        Me.TextBox4.SummaryGroup = "GroupHeader1"
        Me.TextBox4.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox4.Text = "txtFaktHon1"
        Me.TextBox4.Top = 0!
        Me.TextBox4.Width = 0.7874013!
        '
        'TextBox5
        '
        Me.TextBox5.DataField = "MvaBel"
        Me.TextBox5.Height = 0.1968504!
        Me.TextBox5.Left = 5.413386!
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.OutputFormat = resources.GetString("TextBox5.OutputFormat")
        Me.TextBox5.Style = "text-align: right; font-size: 8pt"
        Me.TextBox5.SummaryGroup = "GroupHeader1"
        Me.TextBox5.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox5.Text = "txtFaktHon1"
        Me.TextBox5.Top = 0!
        Me.TextBox5.Width = 0.7874013!
        '
        'TextBox6
        '
        Me.TextBox6.DataField = "NonMvaHon"
        Me.TextBox6.Height = 0.1968504!
        Me.TextBox6.Left = 4.625985!
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.OutputFormat = resources.GetString("TextBox6.OutputFormat")
        Me.TextBox6.Style = "text-align: right; font-size: 8pt"
        Me.TextBox6.SummaryGroup = "GroupHeader1"
        Me.TextBox6.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox6.Text = "txtFaktHon1"
        Me.TextBox6.Top = 0!
        Me.TextBox6.Width = 0.7874013!
        '
        'TextBox7
        '
        Me.TextBox7.DataField = "MvaHon"
        Me.TextBox7.Height = 0.1968504!
        Me.TextBox7.Left = 3.838583!
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.OutputFormat = resources.GetString("TextBox7.OutputFormat")
        Me.TextBox7.Style = "text-align: right; font-size: 8pt"
        Me.TextBox7.SummaryGroup = "GroupHeader1"
        Me.TextBox7.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox7.Text = "txtFaktHon1"
        Me.TextBox7.Top = 0!
        Me.TextBox7.Width = 0.7874013!
        '
        'Label15
        '
        Me.Label15.Height = 0.1968504!
        Me.Label15.HyperLink = Nothing
        Me.Label15.Left = 3.248032!
        Me.Label15.Name = "Label15"
        Me.Label15.Style = "font-weight: bold; font-size: 8pt"
        Me.Label15.Text = "Sum"
        Me.Label15.Top = 0!
        Me.Label15.Width = 0.5905512!
        '
        'lblRab1
        '
        Me.lblRab1.Height = 0.1979167!
        Me.lblRab1.HyperLink = Nothing
        Me.lblRab1.Left = 0.6889763!
        Me.lblRab1.Name = "lblRab1"
        Me.lblRab1.Style = "font-size: 8pt"
        Me.lblRab1.Text = "Rabattgrunnlag nettosum samlefaktura"
        Me.lblRab1.Top = 0.2952756!
        Me.lblRab1.Width = 2.260417!
        '
        'lblRab2
        '
        Me.lblRab2.Height = 0.1979167!
        Me.lblRab2.HyperLink = Nothing
        Me.lblRab2.Left = 0.6889763!
        Me.lblRab2.Name = "lblRab2"
        Me.lblRab2.Style = "font-size: 8pt"
        Me.lblRab2.Text = "Rabatt samlefaktura %"
        Me.lblRab2.Top = 0.492126!
        Me.lblRab2.Width = 2.260417!
        '
        'txtNetto
        '
        Me.txtNetto.Height = 0.1979167!
        Me.txtNetto.Left = 3.051181!
        Me.txtNetto.Name = "txtNetto"
        Me.txtNetto.Style = "text-align: right; font-size: 8pt"
        Me.txtNetto.Text = Nothing
        Me.txtNetto.Top = 0.2952756!
        Me.txtNetto.Width = 0.78125!
        '
        'txtRab
        '
        Me.txtRab.Height = 0.1979167!
        Me.txtRab.Left = 3.051181!
        Me.txtRab.Name = "txtRab"
        Me.txtRab.Style = "text-align: right; font-size: 8pt"
        Me.txtRab.Text = Nothing
        Me.txtRab.Top = 0.492126!
        Me.txtRab.Width = 0.78125!
        '
        'Line4
        '
        Me.Line4.Height = 0!
        Me.Line4.Left = 0.0984252!
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 1.094095!
        Me.Line4.Width = 6.889764!
        Me.Line4.X1 = 0.0984252!
        Me.Line4.X2 = 6.988189!
        Me.Line4.Y1 = 1.094095!
        Me.Line4.Y2 = 1.094095!
        '
        'Line3
        '
        Me.Line3.Height = 0!
        Me.Line3.Left = 3.838583!
        Me.Line3.LineWeight = 5.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.290945!
        Me.Line3.Width = 3.149606!
        Me.Line3.X1 = 3.838583!
        Me.Line3.X2 = 6.988189!
        Me.Line3.Y1 = 1.290945!
        Me.Line3.Y2 = 1.290945!
        '
        'txtRabSum
        '
        Me.txtRabSum.Height = 0.1979167!
        Me.txtRabSum.Left = 6.200788!
        Me.txtRabSum.Name = "txtRabSum"
        Me.txtRabSum.Style = "text-align: right; font-size: 8pt"
        Me.txtRabSum.Text = Nothing
        Me.txtRabSum.Top = 0.492126!
        Me.txtRabSum.Width = 0.78125!
        '
        'txtDekl
        '
        Me.txtDekl.Height = 0.1968504!
        Me.txtDekl.Left = 0.09842473!
        Me.txtDekl.Name = "txtDekl"
        Me.txtDekl.Style = "font-size: 8pt"
        Me.txtDekl.Text = "Arbeidet er produsert i.h.t. direktiv 93/42 EØF (medisinsk utstyr)"
        Me.txtDekl.Top = 1.38937!
        Me.txtDekl.Width = 6.889764!
        '
        'lblFaktGebyr
        '
        Me.lblFaktGebyr.Height = 0.1979167!
        Me.lblFaktGebyr.HyperLink = Nothing
        Me.lblFaktGebyr.Left = 0.6889764!
        Me.lblFaktGebyr.Name = "lblFaktGebyr"
        Me.lblFaktGebyr.Style = "font-size: 8pt"
        Me.lblFaktGebyr.Text = "Fakturagebyr"
        Me.lblFaktGebyr.Top = 0.896063!
        Me.lblFaktGebyr.Visible = False
        Me.lblFaktGebyr.Width = 2.260417!
        '
        'txtGebyrBel
        '
        Me.txtGebyrBel.Height = 0.1968504!
        Me.txtGebyrBel.Left = 3.838583!
        Me.txtGebyrBel.Name = "txtGebyrBel"
        Me.txtGebyrBel.Style = "text-align: right; font-size: 8pt"
        Me.txtGebyrBel.Text = Nothing
        Me.txtGebyrBel.Top = 0.8900427!
        Me.txtGebyrBel.Visible = False
        Me.txtGebyrBel.Width = 0.7874014!
        '
        'txtGebyrNonMvaBel
        '
        Me.txtGebyrNonMvaBel.Height = 0.1968504!
        Me.txtGebyrNonMvaBel.Left = 4.625984!
        Me.txtGebyrNonMvaBel.Name = "txtGebyrNonMvaBel"
        Me.txtGebyrNonMvaBel.Style = "text-align: right; font-size: 8pt"
        Me.txtGebyrNonMvaBel.Text = Nothing
        Me.txtGebyrNonMvaBel.Top = 0.8900427!
        Me.txtGebyrNonMvaBel.Visible = False
        Me.txtGebyrNonMvaBel.Width = 0.7874014!
        '
        'txtGebyrMvaBel
        '
        Me.txtGebyrMvaBel.Height = 0.1968504!
        Me.txtGebyrMvaBel.Left = 5.413385!
        Me.txtGebyrMvaBel.Name = "txtGebyrMvaBel"
        Me.txtGebyrMvaBel.Style = "text-align: right; font-size: 8pt"
        Me.txtGebyrMvaBel.Text = Nothing
        Me.txtGebyrMvaBel.Top = 0.8900427!
        Me.txtGebyrMvaBel.Visible = False
        Me.txtGebyrMvaBel.Width = 0.7874014!
        '
        'txtGebyrSum
        '
        Me.txtGebyrSum.Height = 0.1979167!
        Me.txtGebyrSum.Left = 6.200788!
        Me.txtGebyrSum.Name = "txtGebyrSum"
        Me.txtGebyrSum.Style = "text-align: right; font-size: 8pt"
        Me.txtGebyrSum.Text = Nothing
        Me.txtGebyrSum.Top = 0.8900427!
        Me.txtGebyrSum.Visible = False
        Me.txtGebyrSum.Width = 0.78125!
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Height = 0!
        Me.GroupHeader2.Name = "GroupHeader2"
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport1})
        Me.GroupFooter2.Height = 0.1968504!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'SubReport1
        '
        Me.SubReport1.CloseBorder = False
        Me.SubReport1.Height = 0.1875!
        Me.SubReport1.Left = 0!
        Me.SubReport1.Name = "SubReport1"
        Me.SubReport1.Report = Nothing
        Me.SubReport1.ReportName = "SubReport1"
        Me.SubReport1.Top = 0!
        Me.SubReport1.Width = 6.885417!
        '
        'txtModulus
        '
        Me.txtModulus.Height = 0.1972222!
        Me.txtModulus.Left = 4.0!
        Me.txtModulus.Name = "txtModulus"
        Me.txtModulus.Style = "ddo-char-set: 2; font-size: 9.75pt; font-family: OCR-B-10 BT; text-align: center"
        Me.txtModulus.Top = 3.75!
        Me.txtModulus.Width = 0.2135831!
        '
        'rpt_SamleFaktura
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Script = "public void ActiveReport_ReportStart()" & vbLf & "{" & vbLf & vbLf & "}" & vbLf
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtJobbNr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasNavn1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInnmeldt1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFaktHon1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRabBel1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMvaSats1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKundenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label51, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKroner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKundenr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblAkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAkonto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalsum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFakturaTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMvaBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNonMvaRabBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMvaRabBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRab1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRab2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNetto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRabSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDekl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblFaktGebyr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGebyrBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGebyrNonMvaBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGebyrMvaBel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGebyrSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModulus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
