''' <summary>
''' Prints one invoice, credit note or invoice copy. Set FaktID, plus Kreditnota or Kopi, before
''' running it, because ReportStart builds the data source from FaktID.
''' </summary>
Public Class rpt_Faktura

    Inherits DataDynamics.ActiveReports.ActiveReport
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Public WithEvents Detail As DataDynamics.ActiveReports.Detail

    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label41 As DataDynamics.ActiveReports.Label
    Private Label42 As DataDynamics.ActiveReports.Label
    Private txtNo As DataDynamics.ActiveReports.TextBox
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private txtForfall As DataDynamics.ActiveReports.TextBox
    Private Label43 As DataDynamics.ActiveReports.Label
    Private txtOmsFra As DataDynamics.ActiveReports.TextBox
    Private txtFakt As DataDynamics.ActiveReports.TextBox
    Private txtInnb As DataDynamics.ActiveReports.TextBox
    Private txtUte As DataDynamics.ActiveReports.TextBox
    Private Label55 As DataDynamics.ActiveReports.Label
    Private Label56 As DataDynamics.ActiveReports.Label
    Private Label57 As DataDynamics.ActiveReports.Label
    Private SubReport As DataDynamics.ActiveReports.SubReport
    Private Label44 As DataDynamics.ActiveReports.Label
    Private Label46 As DataDynamics.ActiveReports.Label
    Private Label47 As DataDynamics.ActiveReports.Label
    Private Label48 As DataDynamics.ActiveReports.Label
    Private Label49 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private txtPasNavn As DataDynamics.ActiveReports.TextBox
    Private Label As DataDynamics.ActiveReports.Label
    Private lblRab As DataDynamics.ActiveReports.Label
    Private Label45 As DataDynamics.ActiveReports.Label
    Private txtVareNr As DataDynamics.ActiveReports.TextBox
    Private txtTekst As DataDynamics.ActiveReports.TextBox
    Private txtHon As DataDynamics.ActiveReports.TextBox
    Private txtPris As DataDynamics.ActiveReports.TextBox
    Private txtAnt As DataDynamics.ActiveReports.TextBox
    Private txtOrdreNo As DataDynamics.ActiveReports.TextBox
    Private chkMva As DataDynamics.ActiveReports.CheckBox
    Private txtKode As DataDynamics.ActiveReports.TextBox
    Private txtRabatt As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtSum As DataDynamics.ActiveReports.TextBox
    Private txtMvaSum As DataDynamics.ActiveReports.TextBox
    Private txtTotalsum As DataDynamics.ActiveReports.TextBox
    Private lblmva As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private lblDekl As DataDynamics.ActiveReports.Label
    Private Line As DataDynamics.ActiveReports.Line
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
    Friend WithEvents txtModulus As DataDynamics.ActiveReports.TextBox
    Private txtOcr As DataDynamics.ActiveReports.TextBox

    ''' <summary>
    ''' Concatenated into every SQL statement in ReportStart, so it must be set before the report
    ''' starts.
    ''' </summary>
    Public FaktID As Long
    ''' <summary>
    ''' Overwritten in ReportStart from the Faktura row, and set to 0 when that invoice is not
    ''' found.
    ''' </summary>
    Public KID As Long
    ''' <summary>
    ''' Read in PageHeader_Format. When True it wins over Kopi and relabels the title and both
    ''' invoice-number captions.
    ''' </summary>
    Public Kreditnota As Boolean
    ''' <summary>
    ''' Changes only the page title, and only when Kreditnota is False.
    ''' </summary>
    Public Kopi As Boolean

    ''' <summary>
    ''' Set only by GroupFooter1_Format. The page footer reads whatever the latest group footer left
    ''' here, and stays 0 until one has run.
    ''' </summary>
    Dim TotalSum As Double
    ''' <summary>
    ''' Running total of VAT-liable line amounts added by Detail_Format. No shown code resets it
    ''' between groups, so each group footer's total includes every earlier group.
    ''' </summary>
    Dim MvaSum As Double
    ''' <summary>
    ''' Counterpart of MvaSum for lines with the Mva box unchecked. GroupFooter1_Format adds no VAT
    ''' on these amounts.
    ''' </summary>
    Dim NonMvaSum As Double
    ''' <summary>
    ''' VAT amount already rounded to two decimals, recomputed in each group footer from the
    ''' cumulative MvaSum.
    ''' </summary>
    Dim MvaBel As Double
    ''' <summary>
    ''' A percentage, not a fraction: 10 takes ten percent off each counted line in Detail_Format.
    ''' </summary>
    Dim RabPro As Single
    Dim RabHon As Double
    ''' <summary>
    ''' Sum of Hon over this invoice's oKodeVare journal rows. Its only use is to decide whether
    ''' RabPro is cleared in ReportStart.
    ''' </summary>
    Dim FaktHon As Double

    Dim Diskfile As String

    Private rsFakt As ADODB.Recordset
    Private rsJour As ADODB.Recordset

    ''' <summary>
    ''' Builds the sections and controls only. No data is read until ReportStart replaces the
    ''' placeholder data source.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_Faktura))
        Dim SqlDBDataSource1 As DataDynamics.ActiveReports.DataSources.SqlDBDataSource = New DataDynamics.ActiveReports.DataSources.SqlDBDataSource
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtVareNr = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.txtPris = New DataDynamics.ActiveReports.TextBox
        Me.txtAnt = New DataDynamics.ActiveReports.TextBox
        Me.txtOrdreNo = New DataDynamics.ActiveReports.TextBox
        Me.chkMva = New DataDynamics.ActiveReports.CheckBox
        Me.txtKode = New DataDynamics.ActiveReports.TextBox
        Me.txtRabatt = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.txtNo = New DataDynamics.ActiveReports.TextBox
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtForfall = New DataDynamics.ActiveReports.TextBox
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.txtOmsFra = New DataDynamics.ActiveReports.TextBox
        Me.txtFakt = New DataDynamics.ActiveReports.TextBox
        Me.txtInnb = New DataDynamics.ActiveReports.TextBox
        Me.txtUte = New DataDynamics.ActiveReports.TextBox
        Me.Label55 = New DataDynamics.ActiveReports.Label
        Me.Label56 = New DataDynamics.ActiveReports.Label
        Me.Label57 = New DataDynamics.ActiveReports.Label
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Label50 = New DataDynamics.ActiveReports.Label
        Me.Label51 = New DataDynamics.ActiveReports.Label
        Me.Field1 = New DataDynamics.ActiveReports.TextBox
        Me.Field2 = New DataDynamics.ActiveReports.TextBox
        Me.Field3 = New DataDynamics.ActiveReports.TextBox
        Me.Label52 = New DataDynamics.ActiveReports.Label
        Me.C12 = New DataDynamics.ActiveReports.TextBox
        Me.C22 = New DataDynamics.ActiveReports.TextBox
        Me.C32 = New DataDynamics.ActiveReports.TextBox
        Me.C42 = New DataDynamics.ActiveReports.TextBox
        Me.Field10 = New DataDynamics.ActiveReports.TextBox
        Me.Field11 = New DataDynamics.ActiveReports.TextBox
        Me.Field12 = New DataDynamics.ActiveReports.TextBox
        Me.Field13 = New DataDynamics.ActiveReports.TextBox
        Me.Field14 = New DataDynamics.ActiveReports.TextBox
        Me.Ore = New DataDynamics.ActiveReports.TextBox
        Me.Kr = New DataDynamics.ActiveReports.TextBox
        Me.Konto = New DataDynamics.ActiveReports.TextBox
        Me.Field15 = New DataDynamics.ActiveReports.TextBox
        Me.txtKroner = New DataDynamics.ActiveReports.TextBox
        Me.txtOcr = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label44 = New DataDynamics.ActiveReports.Label
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.Label47 = New DataDynamics.ActiveReports.Label
        Me.Label48 = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.txtPasNavn = New DataDynamics.ActiveReports.TextBox
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.lblRab = New DataDynamics.ActiveReports.Label
        Me.Label45 = New DataDynamics.ActiveReports.Label
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.txtSum = New DataDynamics.ActiveReports.TextBox
        Me.txtMvaSum = New DataDynamics.ActiveReports.TextBox
        Me.txtTotalsum = New DataDynamics.ActiveReports.TextBox
        Me.lblmva = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.lblDekl = New DataDynamics.ActiveReports.Label
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.txtFakturaTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtModulus = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdreNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkMva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRabatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOmsFra, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInnb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUte, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).BeginInit()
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
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblRab, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMvaSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotalsum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblmva, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblDekl, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFakturaTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtModulus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtVareNr, Me.txtTekst, Me.txtHon, Me.txtPris, Me.txtAnt, Me.txtOrdreNo, Me.chkMva, Me.txtKode, Me.txtRabatt})
        Me.Detail.Height = 0.1666667!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtVareNr
        '
        Me.txtVareNr.DataField = "VareNr"
        Me.txtVareNr.Height = 0.1965278!
        Me.txtVareNr.Left = 0.5!
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.txtVareNr.Text = "VareNr"
        Me.txtVareNr.Top = 0.0!
        Me.txtVareNr.Width = 0.6548612!
        '
        'txtTekst
        '
        Me.txtTekst.DataField = "Tekst"
        Me.txtTekst.Height = 0.1965278!
        Me.txtTekst.Left = 1.1875!
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.txtTekst.Text = "Tekst"
        Me.txtTekst.Top = 0.0!
        Me.txtTekst.Width = 2.625!
        '
        'txtHon
        '
        Me.txtHon.DataField = "Hon"
        Me.txtHon.Height = 0.1965278!
        Me.txtHon.Left = 6.102083!
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = resources.GetString("txtHon.OutputFormat")
        Me.txtHon.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.txtHon.Text = "Hon"
        Me.txtHon.Top = 0.0!
        Me.txtHon.Width = 0.8861111!
        '
        'txtPris
        '
        Me.txtPris.DataField = "Pris"
        Me.txtPris.Height = 0.1965278!
        Me.txtPris.Left = 4.654167!
        Me.txtPris.Name = "txtPris"
        Me.txtPris.OutputFormat = resources.GetString("txtPris.OutputFormat")
        Me.txtPris.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.txtPris.Text = "Pris"
        Me.txtPris.Top = 0.0!
        Me.txtPris.Width = 0.8854167!
        '
        'txtAnt
        '
        Me.txtAnt.DataField = "Ant"
        Me.txtAnt.Height = 0.1965278!
        Me.txtAnt.Left = 4.161806!
        Me.txtAnt.Name = "txtAnt"
        Me.txtAnt.OutputFormat = resources.GetString("txtAnt.OutputFormat")
        Me.txtAnt.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.txtAnt.Text = "Ant"
        Me.txtAnt.Top = 0.0!
        Me.txtAnt.Width = 0.4923611!
        '
        'txtOrdreNo
        '
        Me.txtOrdreNo.DataField = "JobbNr"
        Me.txtOrdreNo.Height = 0.1965278!
        Me.txtOrdreNo.Left = 0.0!
        Me.txtOrdreNo.Name = "txtOrdreNo"
        Me.txtOrdreNo.OutputFormat = resources.GetString("txtOrdreNo.OutputFormat")
        Me.txtOrdreNo.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.txtOrdreNo.Text = "JobbNo"
        Me.txtOrdreNo.Top = 0.0!
        Me.txtOrdreNo.Width = 0.4375!
        '
        'chkMva
        '
        Me.chkMva.CheckAlignment = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMva.DataField = "Mva"
        Me.chkMva.Height = 0.197!
        Me.chkMva.Left = 3.875!
        Me.chkMva.Name = "chkMva"
        Me.chkMva.Style = "font-size: 8pt"
        Me.chkMva.Text = My.Resources.Resources.String1
        Me.chkMva.Top = 0.0!
        Me.chkMva.Width = 0.2604165!
        '
        'txtKode
        '
        Me.txtKode.DataField = "Kode"
        Me.txtKode.Height = 0.1965278!
        Me.txtKode.Left = 0.625!
        Me.txtKode.Name = "txtKode"
        Me.txtKode.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.txtKode.Text = "Kode"
        Me.txtKode.Top = 0.3125!
        Me.txtKode.Width = 0.6895834!
        '
        'txtRabatt
        '
        Me.txtRabatt.DataField = "Rabatt"
        Me.txtRabatt.Height = 0.1965278!
        Me.txtRabatt.Left = 5.5625!
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.OutputFormat = resources.GetString("txtRabatt.OutputFormat")
        Me.txtRabatt.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.txtRabatt.Text = "Rabatt"
        Me.txtRabatt.Top = 0.0!
        Me.txtRabatt.Width = 0.4923611!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label41, Me.Label42, Me.txtNo, Me.txtDato, Me.txtForfall, Me.Label43, Me.txtOmsFra, Me.txtFakt, Me.txtInnb, Me.txtUte, Me.Label55, Me.Label56, Me.Label57, Me.SubReport})
        Me.PageHeader.Height = 2.641666!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Height = 0.2755906!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.078741!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "ddo-char-set: 0; font-size: 14.5pt"
        Me.Label1.Text = "Faktura"
        Me.Label1.Top = 0.0!
        Me.Label1.Width = 1.377953!
        '
        'Label41
        '
        Me.Label41.Height = 0.1968504!
        Me.Label41.HyperLink = Nothing
        Me.Label41.Left = 5.078741!
        Me.Label41.Name = "Label41"
        Me.Label41.Style = "ddo-char-set: 0"
        Me.Label41.Text = "Dato"
        Me.Label41.Top = 0.6299213!
        Me.Label41.Width = 0.9448817!
        '
        'Label42
        '
        Me.Label42.Height = 0.1968504!
        Me.Label42.HyperLink = Nothing
        Me.Label42.Left = 5.078741!
        Me.Label42.Name = "Label42"
        Me.Label42.Style = "ddo-char-set: 0"
        Me.Label42.Text = "Fakturanr."
        Me.Label42.Top = 0.3543307!
        Me.Label42.Width = 0.9448817!
        '
        'txtNo
        '
        Me.txtNo.DataField = "Nr"
        Me.txtNo.Height = 0.1968504!
        Me.txtNo.Left = 6.102362!
        Me.txtNo.Name = "txtNo"
        Me.txtNo.Style = "ddo-char-set: 0"
        Me.txtNo.Text = "Nr"
        Me.txtNo.Top = 0.3543307!
        Me.txtNo.Width = 0.866142!
        '
        'txtDato
        '
        Me.txtDato.DataField = "Dato"
        Me.txtDato.Height = 0.1968504!
        Me.txtDato.Left = 6.102362!
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = resources.GetString("txtDato.OutputFormat")
        Me.txtDato.Style = "ddo-char-set: 0"
        Me.txtDato.Text = "Dato"
        Me.txtDato.Top = 0.6299213!
        Me.txtDato.Width = 0.866142!
        '
        'txtForfall
        '
        Me.txtForfall.DataField = "Forfall"
        Me.txtForfall.Height = 0.1968504!
        Me.txtForfall.Left = 6.102362!
        Me.txtForfall.Name = "txtForfall"
        Me.txtForfall.OutputFormat = resources.GetString("txtForfall.OutputFormat")
        Me.txtForfall.Style = "ddo-char-set: 0"
        Me.txtForfall.Text = "Forfall"
        Me.txtForfall.Top = 0.9448819!
        Me.txtForfall.Width = 0.866142!
        '
        'Label43
        '
        Me.Label43.Height = 0.1968504!
        Me.Label43.HyperLink = Nothing
        Me.Label43.Left = 5.078741!
        Me.Label43.Name = "Label43"
        Me.Label43.Style = "ddo-char-set: 0"
        Me.Label43.Text = "Forfall"
        Me.Label43.Top = 0.9448819!
        Me.Label43.Width = 0.9448817!
        '
        'txtOmsFra
        '
        Me.txtOmsFra.Height = 0.1965278!
        Me.txtOmsFra.Left = 0.0!
        Me.txtOmsFra.Name = "txtOmsFra"
        Me.txtOmsFra.Style = "font-size: 8pt"
        Me.txtOmsFra.Text = Nothing
        Me.txtOmsFra.Top = 2.401575!
        Me.txtOmsFra.Visible = False
        Me.txtOmsFra.Width = 1.575!
        '
        'txtFakt
        '
        Me.txtFakt.Height = 0.1965278!
        Me.txtFakt.Left = 2.244095!
        Me.txtFakt.Name = "txtFakt"
        Me.txtFakt.Style = "text-align: right; font-size: 8pt"
        Me.txtFakt.Text = Nothing
        Me.txtFakt.Top = 2.401575!
        Me.txtFakt.Visible = False
        Me.txtFakt.Width = 0.7875!
        '
        'txtInnb
        '
        Me.txtInnb.Height = 0.1965278!
        Me.txtInnb.Left = 3.818898!
        Me.txtInnb.Name = "txtInnb"
        Me.txtInnb.Style = "text-align: right; font-size: 8pt"
        Me.txtInnb.Text = Nothing
        Me.txtInnb.Top = 2.401575!
        Me.txtInnb.Visible = False
        Me.txtInnb.Width = 0.7868056!
        '
        'txtUte
        '
        Me.txtUte.Height = 0.1965278!
        Me.txtUte.Left = 5.590551!
        Me.txtUte.Name = "txtUte"
        Me.txtUte.Style = "text-align: right; font-size: 8pt"
        Me.txtUte.Text = Nothing
        Me.txtUte.Top = 2.401575!
        Me.txtUte.Visible = False
        Me.txtUte.Width = 0.7875!
        '
        'Label55
        '
        Me.Label55.Height = 0.1965278!
        Me.Label55.HyperLink = Nothing
        Me.Label55.Left = 1.574803!
        Me.Label55.Name = "Label55"
        Me.Label55.Style = "font-size: 8pt"
        Me.Label55.Text = "Fakturert Kr"
        Me.Label55.Top = 2.401575!
        Me.Label55.Visible = False
        Me.Label55.Width = 0.6888889!
        '
        'Label56
        '
        Me.Label56.Height = 0.1965278!
        Me.Label56.HyperLink = Nothing
        Me.Label56.Left = 3.149606!
        Me.Label56.Name = "Label56"
        Me.Label56.Style = "font-size: 8pt"
        Me.Label56.Text = "Innbetalt Kr"
        Me.Label56.Top = 2.401575!
        Me.Label56.Visible = False
        Me.Label56.Width = 0.6895834!
        '
        'Label57
        '
        Me.Label57.Height = 0.1965278!
        Me.Label57.HyperLink = Nothing
        Me.Label57.Left = 4.72441!
        Me.Label57.Name = "Label57"
        Me.Label57.Style = "font-size: 8pt"
        Me.Label57.Text = "Utestående Kr"
        Me.Label57.Top = 2.401575!
        Me.Label57.Visible = False
        Me.Label57.Width = 0.8861111!
        '
        'SubReport
        '
        Me.SubReport.CloseBorder = False
        Me.SubReport.Height = 2.362205!
        Me.SubReport.Left = 0.03937008!
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Report = Nothing
        Me.SubReport.Top = 0.0!
        Me.SubReport.Width = 4.92126!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label50, Me.Label51, Me.Field1, Me.Field2, Me.Field3, Me.Label52, Me.C12, Me.C22, Me.C32, Me.C42, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Ore, Me.Kr, Me.Konto, Me.Field15, Me.txtKroner, Me.txtOcr, Me.txtModulus})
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
        Me.Label50.Width = 1.039862!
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
        Me.Label51.Width = 1.039862!
        '
        'Field1
        '
        Me.Field1.DataField = "Nr"
        Me.Field1.Height = 0.1965278!
        Me.Field1.Left = 1.181102!
        Me.Field1.Name = "Field1"
        Me.Field1.Style = "ddo-char-set: 0"
        Me.Field1.Text = "Nr"
        Me.Field1.Top = 1.102362!
        Me.Field1.Width = 0.9847222!
        '
        'Field2
        '
        Me.Field2.DataField = "Dato"
        Me.Field2.Height = 0.1972222!
        Me.Field2.Left = 1.181102!
        Me.Field2.Name = "Field2"
        Me.Field2.OutputFormat = resources.GetString("Field2.OutputFormat")
        Me.Field2.Style = "ddo-char-set: 0"
        Me.Field2.Text = "Dato"
        Me.Field2.Top = 1.29889!
        Me.Field2.Width = 0.9847222!
        '
        'Field3
        '
        Me.Field3.DataField = "Forfall"
        Me.Field3.Height = 0.1965278!
        Me.Field3.Left = 1.181102!
        Me.Field3.Name = "Field3"
        Me.Field3.OutputFormat = resources.GetString("Field3.OutputFormat")
        Me.Field3.Style = "ddo-char-set: 0"
        Me.Field3.Text = "Forfall"
        Me.Field3.Top = 1.496112!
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
        Me.Label52.Width = 1.039862!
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
        Me.Ore.Width = 0.2951389!
        '
        'Kr
        '
        Me.Kr.Height = 0.1972222!
        Me.Kr.Left = 2.625!
        Me.Kr.Name = "Kr"
        Me.Kr.Style = "ddo-char-set: 2; text-align: right; font-size: 9.75pt; font-family: OCR-B-10 B" & _
            "T"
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label44, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Line1, Me.txtPasNavn, Me.Label, Me.lblRab, Me.Label45})
        Me.GroupHeader1.DataField = "JobbNr"
        Me.GroupHeader1.Height = 0.40625!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label44
        '
        Me.Label44.Height = 0.1972222!
        Me.Label44.HyperLink = Nothing
        Me.Label44.Left = 0.0!
        Me.Label44.Name = "Label44"
        Me.Label44.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.Label44.Text = "Ordrenr."
        Me.Label44.Top = 0.1965278!
        Me.Label44.Width = 0.551181!
        '
        'Label46
        '
        Me.Label46.Height = 0.1972222!
        Me.Label46.HyperLink = Nothing
        Me.Label46.Left = 1.1875!
        Me.Label46.Name = "Label46"
        Me.Label46.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.Label46.Text = "Spesifisert tekst"
        Me.Label46.Top = 0.1875!
        Me.Label46.Width = 2.625!
        '
        'Label47
        '
        Me.Label47.Height = 0.1972222!
        Me.Label47.HyperLink = Nothing
        Me.Label47.Left = 4.161806!
        Me.Label47.Name = "Label47"
        Me.Label47.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.Label47.Text = "Ant."
        Me.Label47.Top = 0.1965278!
        Me.Label47.Width = 0.4923611!
        '
        'Label48
        '
        Me.Label48.Height = 0.1972222!
        Me.Label48.HyperLink = Nothing
        Me.Label48.Left = 4.654167!
        Me.Label48.Name = "Label48"
        Me.Label48.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.Label48.Text = "Pris"
        Me.Label48.Top = 0.1965278!
        Me.Label48.Width = 0.8854167!
        '
        'Label49
        '
        Me.Label49.Height = 0.1972222!
        Me.Label49.HyperLink = Nothing
        Me.Label49.Left = 6.102083!
        Me.Label49.Name = "Label49"
        Me.Label49.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.Label49.Text = "Sum"
        Me.Label49.Top = 0.1965278!
        Me.Label49.Width = 0.8861111!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0!
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.375!
        Me.Line1.Width = 6.988194!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.375!
        Me.Line1.Y2 = 0.375!
        '
        'txtPasNavn
        '
        Me.txtPasNavn.DataField = "PasNavn"
        Me.txtPasNavn.Height = 0.1965278!
        Me.txtPasNavn.Left = 0.0!
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.Style = "font-weight: bold; font-size: 8pt"
        Me.txtPasNavn.Text = "PasNavn"
        Me.txtPasNavn.Top = 0.0!
        Me.txtPasNavn.Width = 5.118055!
        '
        'Label
        '
        Me.Label.Height = 0.1972222!
        Me.Label.HyperLink = Nothing
        Me.Label.Left = 3.8125!
        Me.Label.Name = "Label"
        Me.Label.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.Label.Text = "Mva"
        Me.Label.Top = 0.1875!
        Me.Label.Width = 0.367361!
        '
        'lblRab
        '
        Me.lblRab.Height = 0.1972222!
        Me.lblRab.HyperLink = Nothing
        Me.lblRab.Left = 5.5625!
        Me.lblRab.Name = "lblRab"
        Me.lblRab.Style = "ddo-char-set: 0; text-align: right; font-size: 8pt"
        Me.lblRab.Text = "Rab."
        Me.lblRab.Top = 0.1875!
        Me.lblRab.Visible = False
        Me.lblRab.Width = 0.4923611!
        '
        'Label45
        '
        Me.Label45.Height = 0.1972222!
        Me.Label45.HyperLink = Nothing
        Me.Label45.Left = 0.5!
        Me.Label45.Name = "Label45"
        Me.Label45.Style = "ddo-char-set: 0; font-size: 8pt"
        Me.Label45.Text = "Vare nr."
        Me.Label45.Top = 0.1965278!
        Me.Label45.Width = 0.6548612!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.txtSum, Me.txtMvaSum, Me.txtTotalsum, Me.lblmva, Me.Label3, Me.lblDekl, Me.Line, Me.txtFakturaTekst})
        Me.GroupFooter1.Height = 0.7916667!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line2
        '
        Me.Line2.Height = 0.0!
        Me.Line2.Left = 0.0!
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 0.0!
        Me.Line2.Width = 6.988194!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 6.988194!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'txtSum
        '
        Me.txtSum.DataField = "Hon"
        Me.txtSum.Height = 0.1965278!
        Me.txtSum.Left = 6.0!
        Me.txtSum.Name = "txtSum"
        Me.txtSum.OutputFormat = resources.GetString("txtSum.OutputFormat")
        Me.txtSum.Style = "text-align: right; font-size: 8pt"
        Me.txtSum.SummaryGroup = "GroupHeader1"
        Me.txtSum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtSum.Text = Nothing
        Me.txtSum.Top = 0.0625!
        Me.txtSum.Width = 0.9840278!
        '
        'txtMvaSum
        '
        Me.txtMvaSum.Height = 0.1965278!
        Me.txtMvaSum.Left = 6.0!
        Me.txtMvaSum.Name = "txtMvaSum"
        Me.txtMvaSum.OutputFormat = resources.GetString("txtMvaSum.OutputFormat")
        Me.txtMvaSum.Style = "text-align: right; font-size: 8pt"
        Me.txtMvaSum.SummaryGroup = "GroupHeader1"
        Me.txtMvaSum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtMvaSum.Text = Nothing
        Me.txtMvaSum.Top = 0.3125!
        Me.txtMvaSum.Width = 0.9840278!
        '
        'txtTotalsum
        '
        Me.txtTotalsum.Height = 0.1965278!
        Me.txtTotalsum.Left = 6.0!
        Me.txtTotalsum.Name = "txtTotalsum"
        Me.txtTotalsum.OutputFormat = resources.GetString("txtTotalsum.OutputFormat")
        Me.txtTotalsum.Style = "ddo-char-set: 0; text-align: right; font-weight: bold; font-size: 8pt"
        Me.txtTotalsum.SummaryGroup = "GroupHeader1"
        Me.txtTotalsum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtTotalsum.Text = Nothing
        Me.txtTotalsum.Top = 0.5625!
        Me.txtTotalsum.Width = 0.9840278!
        '
        'lblmva
        '
        Me.lblmva.Height = 0.1875!
        Me.lblmva.HyperLink = Nothing
        Me.lblmva.Left = 5.0625!
        Me.lblmva.Name = "lblmva"
        Me.lblmva.Style = "font-size: 8pt"
        Me.lblmva.Text = "Mva"
        Me.lblmva.Top = 0.3125!
        Me.lblmva.Width = 0.875!
        '
        'Label3
        '
        Me.Label3.Height = 0.1875!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 5.0625!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-weight: bold; font-size: 8pt"
        Me.Label3.Text = "Totalt"
        Me.Label3.Top = 0.5625!
        Me.Label3.Width = 0.875!
        '
        'lblDekl
        '
        Me.lblDekl.Height = 0.1965278!
        Me.lblDekl.HyperLink = Nothing
        Me.lblDekl.Left = 0.0625!
        Me.lblDekl.Name = "lblDekl"
        Me.lblDekl.Style = "font-size: 8pt"
        Me.lblDekl.Text = "Arbeidet er produsert i.h.t. direktiv 93/42 EØF (medisinsk utstyr)"
        Me.lblDekl.Top = 0.0625!
        Me.lblDekl.Width = 3.9375!
        '
        'Line
        '
        Me.Line.Height = 0.0!
        Me.Line.Left = 5.0625!
        Me.Line.LineStyle = DataDynamics.ActiveReports.LineStyle.Dot
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.Top = 0.25!
        Me.Line.Width = 1.9375!
        Me.Line.X1 = 5.0625!
        Me.Line.X2 = 7.0!
        Me.Line.Y1 = 0.25!
        Me.Line.Y2 = 0.25!
        '
        'txtFakturaTekst
        '
        Me.txtFakturaTekst.CanGrow = False
        Me.txtFakturaTekst.Height = 0.4724409!
        Me.txtFakturaTekst.Left = 0.07874014!
        Me.txtFakturaTekst.Name = "txtFakturaTekst"
        Me.txtFakturaTekst.Style = "ddo-char-set: 0"
        Me.txtFakturaTekst.Text = Nothing
        Me.txtFakturaTekst.Top = 0.3149606!
        Me.txtFakturaTekst.Width = 4.251968!
        '
        'txtModulus
        '
        Me.txtModulus.Height = 0.1972222!
        Me.txtModulus.Left = 4.062599!
        Me.txtModulus.Name = "txtModulus"
        Me.txtModulus.Style = "ddo-char-set: 2; font-size: 9.75pt; font-family: OCR-B-10 BT; text-align: center"
        Me.txtModulus.Top = 3.75!
        Me.txtModulus.Width = 0.2135831!
        '
        'rpt_Faktura
        '
        Me.MasterReport = False
        SqlDBDataSource1.ConnectionString = My.Resources.Resources.String1
        SqlDBDataSource1.SQL = "Select * from"
        Me.DataSource = SqlDBDataSource1
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Script = "public void ActiveReport_ReportStart()" & Global.Microsoft.VisualBasic.ChrW(10) & "{" & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(10) & "}" & Global.Microsoft.VisualBasic.ChrW(10)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; fo" & _
                    "nt-size: 10pt; color: Black", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdreNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkMva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRabatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOmsFra, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInnb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUte, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label55, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label56, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label57, System.ComponentModel.ISupportInitialize).EndInit()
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
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblRab, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMvaSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotalsum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblmva, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblDekl, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFakturaTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtModulus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Runs once per page, after the group footers of that page, so the slip uses the TotalSum set
    ''' by the latest group footer.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' With a zero or negative total, the slip keeps the designer defaults "0" and "00" and
        ' gets no account or check digit.
        If TotalSum > 0 Then
            ' "Fixed" uses no thousands separator, so every digit before the decimal separator
            ' lands in Kr.
            txtKroner.Text = Format(TotalSum, "Fixed")
            ' "Fixed" always gives two decimals, so dropping the last three characters removes the
            ' separator and the øre. For example, 1234.5 becomes "1234.50", giving Kr "1234" and
            ' Ore "50".
            Kr.Text = Left(txtKroner.Text, Len(txtKroner.Text) - 3)
            Ore.Text = Right(txtKroner.Text, 2)
            ' Read from whatever row Firm.rs is on at the time each page footer is formatted.
            Konto.Text = BStr(Firm.rs.Fields("Bankgiro").Value)
            ' The check digit is printed only when the invoice has an OCR reference.
            If Len(txtOcr.Text) > 0 And TotalSum > 0 Then
                ' txtOcr is bound to the Faktura.Ocr column, so its text is empty when that column
                ' holds nothing.
                txtModulus.Text = MakeNCheckOCR(TotalSum)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fires once per journal row, before GroupFooter1_Format reads the sums it builds.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Only Kode 110000 lines count toward the sums. Kode 1050 lines are printed but add
        ' nothing. CDbl throws if Kode is empty or not numeric.
        If CDbl(txtKode.Text) = oKodeVare Then
            ' RabPro is 0 unless set elsewhere, and ReportStart forces it to 0 when FaktHon is
            ' nonzero, so lines are then added at full value.
            If RabPro > 0 Then
                If chkMva.Checked Then
                    ' The percentage discount comes off the line amount. For example, Hon 200 with
                    ' RabPro 10 gives 200 - 200 / 100 * 10 = 180.
                    MvaSum += BNum(txtHon.Text) - (BNum(txtHon.Text) / 100 * RabPro)
                Else
                    NonMvaSum += BNum(txtHon.Text) - (BNum(txtHon.Text) / 100 * RabPro)
                End If
            Else
                ' chkMva is bound to Journal.Mva, so its checked state sorts the line into the VAT
                ' or non-VAT sum.
                If chkMva.Checked Then
                    MvaSum += BNum(txtHon.Text)
                Else
                    NonMvaSum += BNum(txtHon.Text)
                End If
            End If
        End If
        ' A discount of zero or less is blanked so the column stays empty. The discount heading
        ' is switched on in ReportStart when any line has a positive discount.
        If BNum(txtRabatt.Text) > 0 Then
            ' Can only turn the flag on. ReportEnd reads it afterwards.
            HarRabatt = True
        Else
            ' Blanks only the printed text; the discount row stays in the data and in the count
            ' taken in ReportStart.
            txtRabatt.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' txtSum is a designer subtotal of Hon over this group's rows of both codes. The VAT and total
    ''' set here instead come from the cumulative sums of oKodeVare rows only.
    ''' </summary>
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        ' Any error shows a message box and leaves the VAT and total boxes unset for this group.
        On Error GoTo Feil

        ' The label shows the same rate used in the VAT calculation below, so both stay
        ' consistent.
        lblmva.Text = "Mva " & Firm.MvaSats & "%"
        ' txtFakturaTekst cannot grow, so text longer than its fixed box is cut off.
        txtFakturaTekst.Text = Firm.FakturaTekst(Firm.ID)
        lblDekl.Text = Firm.Deklarasjon(Firm.ID)
        If MvaSum <> 0 Then
            ' VAT is rounded to two decimals through "Standard" before it is added to the total.
            ' For example, 333.33 at 25% gives 83.3325, which becomes 83.33.
            MvaBel = CDbl(Format(MvaSum / 100 * Firm.MvaSats, "Standard"))
        Else
            MvaBel = 0
        End If
        ' For example, MvaSum 1000, NonMvaSum 200 and a 25% rate give MvaBel 250 and TotalSum
        ' 1450.
        TotalSum = MvaSum + NonMvaSum + MvaBel
        txtMvaSum.Text = Format(MvaBel, "Standard")
        txtTotalsum.Text = Format(TotalSum, "Standard")
        Exit Sub
' TotalSum is assigned only after the lookups succeed, so on an error the page footer uses the
' value from the previous group, or 0.
Feil:
        MessageBox.Show(Err.Number & " " & Err.Description, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Err.Clear()
    End Sub


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' A fresh subreport instance is created for every page header. Its customer ID is looked
        ' up again from FaktID rather than taken from the KID field.
        Dim fkSub As New rpt_FaktOrdreHead
        fkSub.KID = Kunde.KundeIDAvFaktID(FaktID)
        SubReport.Report = fkSub
        ' A credit note takes precedence over a copy. Only the credit note also relabels the
        ' invoice number captions.
        If Kreditnota = True Then
            Label1.Text = "Kreditnota"
            Label42.Text = "Kreditnota"
            Label51.Text = "Kreditnota"
        ElseIf Kopi = True Then
            Label1.Text = "Fakturakopi"
        Else
            Label1.Text = "Faktura"
        End If
    End Sub

    ''' <summary>
    ''' Set from the discount count in ReportStart and by any positive discount seen in
    ''' Detail_Format.
    ''' </summary>
    Private HarRabatt As Boolean = False

    Private Sub rpt_Faktura_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' Runs after all sections have been formatted, so it only adds to the visibility already
        ' set in ReportStart.
        If HarRabatt = True Then lblRab.Visible = True
    End Sub

    ''' <summary>
    ''' Runs before any section is formatted. It fills FaktHon, KID, HarRabatt and the sender block,
    ''' then swaps in the real data source.
    ''' </summary>
    Private Sub rpt_Faktura_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource

        Prn.SettPrinter2(Me, "rptFaktura", False)

        Dim rs As New ADODB.Recordset
        ' FaktID is concatenated as a number. Only rows with both this FaktID and the oKodeVare
        ' code are summed.
        rs.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal " & _
                "WHERE (((Journal.FaktID)=" & FaktID & ") AND ((Journal.Kode)=" & oKodeVare & "))", _
                LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            ' Sum() returns NULL when no Kode 110000 lines exist, so that case is stored as 0.
            FaktHon = IIf(IsDBNull(rs.Fields("SumOfHon").Value) = True, 0, rs.Fields("SumOfHon").Value)
        Else
            FaktHon = 0
        End If
        rs.Close()
        rs = New ADODB.Recordset
        rs.Open("Select ID, KID From Faktura Where ID=" & FaktID, _
            LabCon, ADODB.CursorTypeEnum.adOpenKeyset, _
            ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            ' Overwrites any KID the caller set before running the report.
            KID = rs.Fields("KID").Value
        Else
            KID = 0
        End If
        rs.Close()
        ' FaktID is passed as the parameter for the "?" placeholder. Rows of both codes count,
        ' matching the rows the report prints.
        rs = rsAvID("SELECT Count(*) AS AntRab FROM Journal WHERE Journal.FaktID=?" & _
                " AND Journal.Rabatt > 0 AND (Journal.Kode=" & oKodeVare & " OR Journal.Kode=" & oKodeRab & ")", FaktID)
        If rs.EOF = False Then HarRabatt = (CLng(rs.Fields("AntRab").Value) > 0)
        rs.Close()
        ' Set here so the discount heading is correct in GroupHeader1 before any detail row is
        ' read.
        lblRab.Visible = HarRabatt
        If FaktHon <> 0 Then RabPro = 0

        ' Sender block in the page footer, with the post code and place name joined on the last
        ' line.
        C12.Text = BStr(Firm.Navn)
        C22.Text = BStr(Firm.Adr1)
        C32.Text = BStr(Firm.Adr2)
        C42.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)

        ' The joins are all INNER JOINs, so a journal line without a matching TSkjema row, or a
        ' customer whose post code has no PostNr row, is left out of the printout but still
        ' counted in the sums queried above.
        ds.ConnectionString = ConStr
        ' GroupHeader1 starts a new group whenever JobbNr changes from one row to the next.
        ' Rows are ordered by JobbNr first, so all lines of one order stay together in one group.
        ds.SQL = "SELECT Journal.ID AS JournalID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, TSkjema.PasNavn, Journal.VareNr, Journal.Batch, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Journal.Rabatt, Journal.Mva, Faktura.ID, Faktura.Nr, Faktura.Dato, Faktura.Forfall, Faktura.Ocr, Journal.Kode, Journal.FaktID, TSkjema.JobbNr" & _
        " FROM PostNr INNER JOIN Kontakt INNER JOIN Faktura INNER JOIN Journal ON Faktura.ID = Journal.FaktID ON Kontakt.ID = Faktura.KID ON PostNr.Postnr = Kontakt.Post INNER JOIN TSkjema ON Journal.TSkjemaID = TSkjema.ID" & _
        " WHERE (Journal.Kode = " & oKodeVare & " OR Journal.Kode = " & oKodeRab & ") AND (Journal.FaktID = " & FaktID & ")" & _
        " ORDER BY TSkjema.JobbNr, Journal.ID"

        ' Assigns the local source, replacing the designer's SqlDBDataSource and its placeholder
        ' SQL.
        DataSource = ds
    End Sub

End Class
