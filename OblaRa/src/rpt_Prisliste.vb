''' <summary>
''' Prints an A4 price list of all rows in Vare, sorted by Tekst, flowing in two columns of text and
''' price. On ReportStart it picks one of three price columns from PrisGruppe and binds an OLE DB
''' source built from ConStr. It also stamps the title with today's date. Each row fills txtTekst
''' and txtPris through their DataFields. Every page footer shows Firm.Navn and the page number, and
''' the report footer ends with a fixed VAT and errata notice.
''' </summary>
Public Class rpt_Prisliste
    Inherits DataDynamics.ActiveReports.ActiveReport
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Dim lblTop As DataDynamics.ActiveReports.Label
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Dim Line1 As DataDynamics.ActiveReports.Line
    Dim txtTekst As DataDynamics.ActiveReports.TextBox
    Dim txtPris As DataDynamics.ActiveReports.TextBox
    Dim txtFirma As DataDynamics.ActiveReports.TextBox
    Dim txtSideNr As DataDynamics.ActiveReports.TextBox
    Dim Line As DataDynamics.ActiveReports.Line
    Dim TextBox As DataDynamics.ActiveReports.TextBox
    Dim Line2 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Read only in ReportStart, so it must be set before the report runs.
    ''' </summary>
    Public PrisGruppe As Integer

    Public Sub New()
        MyBase.New()

        'This call is required by the Active Reports Designer
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Prisliste))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtPris = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.TextBox = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblTop = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtSideNr = New DataDynamics.ActiveReports.TextBox
        Me.Line = New DataDynamics.ActiveReports.Line
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblTop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnCount = 2
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTekst, Me.txtPris})
        Me.Detail.Height = 0.2!
        Me.Detail.Name = "Detail"
        '
        'txtTekst
        '
        Me.txtTekst.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.DataField = "Tekst"
        Me.txtTekst.DistinctField = Nothing
        Me.txtTekst.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTekst.Location = CType(resources.GetObject("txtTekst.Location"), System.Drawing.PointF)
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.OutputFormat = Nothing
        Me.txtTekst.Size = New System.Drawing.SizeF(2.283465!, 0.2!)
        Me.txtTekst.Text = "Tekst"
        '
        'txtPris
        '
        Me.txtPris.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtPris.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.DataField = "Pris"
        Me.txtPris.DistinctField = Nothing
        Me.txtPris.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPris.Location = CType(resources.GetObject("txtPris.Location"), System.Drawing.PointF)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.OutputFormat = "Currency"
        Me.txtPris.Size = New System.Drawing.SizeF(0.7637799!, 0.2!)
        Me.txtPris.Text = "Pris"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox, Me.Line2})
        Me.ReportFooter.Height = 0.25!
        Me.ReportFooter.Name = "ReportFooter"
        '
        'TextBox
        '
        Me.TextBox.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.DistinctField = Nothing
        Me.TextBox.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.TextBox.Location = CType(resources.GetObject("TextBox.Location"), System.Drawing.PointF)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.OutputFormat = Nothing
        Me.TextBox.Size = New System.Drawing.SizeF(4.251969!, 0.1574803!)
        Me.TextBox.Text = "Alle priser er uten merverdiavgift. Det tas forbehold om prisendring og skrivefei" & _
            "l."
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.07874014!
        Me.Line2.X2 = 6.456693!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblTop, Me.Line1})
        Me.PageHeader.Height = 0.4472222!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblTop
        '
        Me.lblTop.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTop.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTop.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTop.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblTop.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.lblTop.HyperLink = Nothing
        Me.lblTop.Location = CType(resources.GetObject("lblTop.Location"), System.Drawing.PointF)
        Me.lblTop.Name = "lblTop"
        Me.lblTop.Size = New System.Drawing.SizeF(3.480807!, 0.3312008!)
        Me.lblTop.Text = "Prisliste"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.07874014!
        Me.Line1.X2 = 6.456693!
        Me.Line1.Y1 = 0.3937007!
        Me.Line1.Y2 = 0.3937007!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtFirma, Me.txtSideNr, Me.Line})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(2.283465!, 0.1574803!)
        Me.txtFirma.Text = "TextBox"
        '
        'txtSideNr
        '
        Me.txtSideNr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSideNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSideNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSideNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSideNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSideNr.DistinctField = Nothing
        Me.txtSideNr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSideNr.Location = CType(resources.GetObject("txtSideNr.Location"), System.Drawing.PointF)
        Me.txtSideNr.Name = "txtSideNr"
        Me.txtSideNr.OutputFormat = Nothing
        Me.txtSideNr.Size = New System.Drawing.SizeF(1.023622!, 0.1574803!)
        Me.txtSideNr.Text = "TextBox"
        '
        'Line
        '
        Me.Line.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.X1 = 0.07874014!
        Me.Line.X2 = 6.456693!
        Me.Line.Y1 = 0.0!
        Me.Line.Y2 = 0.0!
        '
        'rpt_Prisliste
        '
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.5902778!
        Me.PageSettings.Margins.Top = 0.5902778!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblTop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSideNr, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub


    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' Firm.Navn is read again for each page, so the footer shows its value at the time that
        ' page is formatted.
        Me.txtFirma.Text = Firm.Navn
        ' This runs for every page, so PageNumber is the current page.
        Me.txtSideNr.Text = "Side " & Me.PageNumber
    End Sub

    ''' <summary>
    ''' The data source is chosen here because the price group must be known before any rows are
    ''' read.
    ''' </summary>
    Private Sub rpt_Prisliste_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        Dim strSQL As String
        Prn.SettPrinter2(Me, "rptStandard", False)
        lblTop.Text = "Prisliste pr. " & dFormat(Now)
        ' PrisGruppe 0, the value when it was never set, selects Pris1 like group 1.
        If PrisGruppe = 0 Or PrisGruppe = 1 Then
            ' Each query aliases its price column as Pris, because txtPris is bound to DataField
            ' "Pris" whichever group is chosen.
            strSQL = "SELECT Tekst, Pris1 AS Pris FROM Vare ORDER BY Tekst"
        ElseIf PrisGruppe = 2 Then
            strSQL = "SELECT Tekst, Pris2 AS Pris FROM Vare ORDER BY Tekst"
        ElseIf PrisGruppe = 3 Then
            strSQL = "SELECT Tekst, Pris3 AS Pris FROM Vare ORDER BY Tekst"
        Else
            ' Any value below 0 or above 3 also falls back to Pris1, so an unexpected group still
            ' lists every item.
            strSQL = "SELECT Tekst, Pris1 AS Pris FROM Vare ORDER BY Tekst"
        End If
        ds.ConnectionString = ConStr
        ds.SQL = strSQL
        ' Assigning DataSource here, before any Detail section is formatted, is what makes the
        ' report fetch its rows with the chosen query.
        DataSource = ds
    End Sub

End Class
