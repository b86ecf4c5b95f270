''' <summary>
''' Lists orders finished in the Fra–Til range with a FaktID above zero, one Detail line per order
''' with job number, finish date, Arbeid, PasNavn and the summed Hon of its Kode 4000 journal lines,
''' sorted by JobbNr. Because the HAVING clause keeps only Kode 4000 groups, an order with no such
''' journal line is left out. ReportStart sets the printer, writes the period into the title and
''' gives the report an OleDB source built from ConStr. The engine then fills the Detail text boxes
''' through their DataField names. GroupFooter1 prints the period total, and PageFooter_Format
''' prints the company name and page number on each page.
''' </summary>
Public Class rpt_OrdreLevert
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' GroupHeader1 holds the bold column headings and GroupFooter1 the total line;
    ''' InitializeComponent adds all five sections to Sections in print order.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private txtJobbNr As DataDynamics.ActiveReports.TextBox
    Private txtFerdig As DataDynamics.ActiveReports.TextBox
    Private txtPasNavn As DataDynamics.ActiveReports.TextBox
    Private txtArbeid As DataDynamics.ActiveReports.TextBox
    Private txtSumOfHon As DataDynamics.ActiveReports.TextBox
    Private Line3 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' txtSum is a running grand total of SumOfHon over every row, printed once in GroupFooter1.
    ''' </summary>
    Private txtSum As DataDynamics.ActiveReports.TextBox
    Private Label7 As DataDynamics.ActiveReports.Label
    Private Line2 As DataDynamics.ActiveReports.Line
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Fra and Til must be set before the report runs. They set the title and the Ferdig range,
    ''' from Fra 00:00:00 to Til 23:59:59.
    ''' </summary>
    Public Fra As Date
    Public Til As Date

    ''' <summary>
    ''' InitializeComponent builds the layout and an OleDB source with an empty connection string
    ''' and empty SQL, which ReportStart replaces before any row is read.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_OrdreLevert))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtJobbNr = New DataDynamics.ActiveReports.TextBox
        Me.txtFerdig = New DataDynamics.ActiveReports.TextBox
        Me.txtPasNavn = New DataDynamics.ActiveReports.TextBox
        Me.txtArbeid = New DataDynamics.ActiveReports.TextBox
        Me.txtSumOfHon = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.txtSum = New DataDynamics.ActiveReports.TextBox
        Me.Label7 = New DataDynamics.ActiveReports.Label
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFerdig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumOfHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtJobbNr, Me.txtFerdig, Me.txtPasNavn, Me.txtArbeid, Me.txtSumOfHon})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtJobbNr
        '
        Me.txtJobbNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.DataField = "JobbNr"
        Me.txtJobbNr.DistinctField = Nothing
        Me.txtJobbNr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtJobbNr.Location = CType(resources.GetObject("txtJobbNr.Location"), System.Drawing.PointF)
        Me.txtJobbNr.Name = "txtJobbNr"
        Me.txtJobbNr.OutputFormat = Nothing
        Me.txtJobbNr.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtJobbNr.Text = "JobbNr"
        '
        'txtFerdig
        '
        Me.txtFerdig.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFerdig.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFerdig.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFerdig.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFerdig.DataField = "Ferdig"
        Me.txtFerdig.DistinctField = Nothing
        Me.txtFerdig.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFerdig.Location = CType(resources.GetObject("txtFerdig.Location"), System.Drawing.PointF)
        Me.txtFerdig.Name = "txtFerdig"
        Me.txtFerdig.OutputFormat = "Short Date"
        Me.txtFerdig.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtFerdig.Text = "Ferdig"
        '
        'txtPasNavn
        '
        Me.txtPasNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.DataField = "PasNavn"
        Me.txtPasNavn.DistinctField = Nothing
        Me.txtPasNavn.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPasNavn.Location = CType(resources.GetObject("txtPasNavn.Location"), System.Drawing.PointF)
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.OutputFormat = Nothing
        Me.txtPasNavn.Size = New System.Drawing.SizeF(2.066667!, 0.1965278!)
        Me.txtPasNavn.Text = "PasNavn"
        '
        'txtArbeid
        '
        Me.txtArbeid.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.DataField = "Arbeid"
        Me.txtArbeid.DistinctField = Nothing
        Me.txtArbeid.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtArbeid.Location = CType(resources.GetObject("txtArbeid.Location"), System.Drawing.PointF)
        Me.txtArbeid.Name = "txtArbeid"
        Me.txtArbeid.OutputFormat = Nothing
        Me.txtArbeid.Size = New System.Drawing.SizeF(2.066667!, 0.1965278!)
        Me.txtArbeid.Text = "Arbeid"
        '
        'txtSumOfHon
        '
        Me.txtSumOfHon.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSumOfHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.DataField = "SumOfHon"
        Me.txtSumOfHon.DistinctField = Nothing
        Me.txtSumOfHon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSumOfHon.Location = CType(resources.GetObject("txtSumOfHon.Location"), System.Drawing.PointF)
        Me.txtSumOfHon.Name = "txtSumOfHon"
        Me.txtSumOfHon.OutputFormat = "#,##0.00"
        Me.txtSumOfHon.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtSumOfHon.Text = "SumOfHon"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Line1})
        Me.PageHeader.Height = 0.2909722!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(7.086805!, 0.2951389!)
        Me.Label1.Text = "Ordrer levert i perioden"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 7.086805!
        Me.Line1.Y1 = 0.2951389!
        Me.Line1.Y2 = 0.2951389!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.SideNr, Me.Firma})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 7.086805!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'SideNr
        '
        Me.SideNr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.SideNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.DistinctField = Nothing
        Me.SideNr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.SideNr.Location = CType(resources.GetObject("SideNr.Location"), System.Drawing.PointF)
        Me.SideNr.Name = "SideNr"
        Me.SideNr.OutputFormat = Nothing
        Me.SideNr.Size = New System.Drawing.SizeF(1.575!, 0.1965278!)
        Me.SideNr.Text = "Field1"
        '
        'Firma
        '
        Me.Firma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Firma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Firma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Firma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Firma.DistinctField = Nothing
        Me.Firma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Firma.Location = CType(resources.GetObject("Firma.Location"), System.Drawing.PointF)
        Me.Firma.Name = "Firma"
        Me.Firma.OutputFormat = Nothing
        Me.Firma.Size = New System.Drawing.SizeF(2.75625!, 0.1965278!)
        Me.Firma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6})
        Me.GroupHeader1.Height = 0.3958333!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.6888889!, 0.1972222!)
        Me.Label2.Text = "Ordrenr"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.6888889!, 0.1972222!)
        Me.Label3.Text = "Lev. dato"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.Label4.Text = "Pris"
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(2.066667!, 0.1972222!)
        Me.Label5.Text = "Referanse"
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(2.066667!, 0.1972222!)
        Me.Label6.Text = "Beskrivelse"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.txtSum, Me.Label7})
        Me.GroupFooter1.Height = 0.2909722!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 7.086805!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'txtSum
        '
        Me.txtSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.DataField = "SumOfHon"
        Me.txtSum.DistinctField = Nothing
        Me.txtSum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSum.Location = CType(resources.GetObject("txtSum.Location"), System.Drawing.PointF)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.OutputFormat = "#,##0.00"
        Me.txtSum.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtSum.SummaryGroup = "GroupHeader1"
        Me.txtSum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtSum.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtSum.Text = "Field1"
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
        Me.Label7.Text = "Totalt for perioden"
        '
        'rpt_OrdreLevert
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "", 30)
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.222222!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFerdig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumOfHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


    Private Sub PageHeader_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    ''' <summary>
    ''' Runs once per page, so the page number comes from the engine's current PageNumber.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        SideNr.Text = "Side " & PageNumber
    End Sub

    Private Sub rpt_OrdreLevert_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' This local ds, not the public field ds, becomes the DataSource.
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource

        ' On any error the number and text are shown, and the DataSource stays as
        ' InitializeComponent set it.
        On Error GoTo Feil
        Prn.SettPrinter2(Me, "rptStandard", False)

        ' Overwrites the designer title so that the period, formatted by dFormat, shows in every
        ' page header.
        Label1.Text = "Ordrer levert i perioden " & dFormat(Fra) & " - " & dFormat(Til)

        ds.ConnectionString = ConStr

        ' Only orders with FaktID above zero are listed, and SumOfHon adds Hon from journal lines
        ' with Kode 4000 only. GROUP BY repeats the same CONVERT expression used in the select
        ' list.
        ds.SQL = "SELECT TSkjema.ID, TSkjema.JobbNr, TSkjema.Ferdig, CONVERT(nvarchar(4000), TSkjema.Arbeid) AS Arbeid, " _
            & "TSkjema.PasNavn, SUM(Journal.Hon) AS SumOfHon " _
            & "FROM TSkjema LEFT OUTER JOIN Journal ON TSkjema.ID = Journal.TSkjemaID " _
            & "GROUP BY TSkjema.ID, TSkjema.JobbNr, TSkjema.Ferdig, CONVERT(nvarchar(4000), TSkjema.Arbeid), TSkjema.PasNavn, TSkjema.FaktID, Journal.Kode " _
            & "HAVING (TSkjema.Ferdig BETWEEN " & sqlDatoTid(Fra & " 00:00:00") & " AND " & sqlDatoTid(Til & " 23:59:59") & ") " _
            & "AND (TSkjema.FaktID > 0) AND (Journal.Kode = 4000) " _
            & "ORDER BY TSkjema.JobbNr"
        Me.DataSource = ds
        ' Keeps the success path from falling through into the Feil handler.
        Exit Sub

Feil:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

End Class
