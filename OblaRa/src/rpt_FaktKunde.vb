''' <summary>
''' Period report with one row per customer showing invoiced, paid, outstanding and written-off
''' amounts, plus period totals in the report footer. Fra and Til must be set before the report
''' runs.
''' </summary>
Public Class rpt_FaktKunde
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private lblHeader As DataDynamics.ActiveReports.Label
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtKunde As DataDynamics.ActiveReports.TextBox
    Private txtFakt As DataDynamics.ActiveReports.TextBox
    Private txtInnb As DataDynamics.ActiveReports.TextBox
    Private txtUte As DataDynamics.ActiveReports.TextBox
    Private txtTap As DataDynamics.ActiveReports.TextBox
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Sidenr As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtTotFakt As DataDynamics.ActiveReports.TextBox
    Private txtTotInnb As DataDynamics.ActiveReports.TextBox
    Private txtTotUte As DataDynamics.ActiveReports.TextBox
    Private txtTotTap As DataDynamics.ActiveReports.TextBox
    Private Label6 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Fra and Til both go through mod_Main.sqlDato into the SQL text of every query, the customer
    ''' query in ReportStart and the three sums in each Detail_Format call, and they also make up
    ''' the page header title.
    ''' </summary>
    Public Fra As Date
    Public Til As Date
    ''' <summary>
    ''' rsKunde is opened once in ReportStart and advanced one row per Detail_Format call, so its
    ''' position decides which customer prints next; rsLinje is replaced by a new recordset for each
    ''' of the three sums.
    ''' </summary>
    Dim rsKunde, rsLinje As ADODB.Recordset
    Dim AntPost As Integer = 0
    ''' <summary>
    ''' TotPoster takes the customer count in ReportStart.
    ''' </summary>
    Dim TotPoster As Integer = 0
    ''' <summary>
    ''' The paid, outstanding and written-off totals are kept with their sign flipped, and
    ''' ReportFooter_Format flips them back. The invoiced total is not flipped.
    ''' </summary>
    Dim TotFakt, TotInnb, TotUte, TotTap As Double
    ''' <summary>
    ''' These per-customer amounts hold values only within one Detail_Format call. Fakt keeps its
    ''' sign, while Innb, Ute and Tap are stored negated like their totals.
    ''' </summary>
    Dim Fakt, Innb, Ute, Tap As Double

    Public Sub New()
        MyBase.New()

        '
        ' Required for ActiveReports Designer support
        '
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' WithEvents lets the Handles clauses below bind the Format handlers. InitializeComponent adds
    ''' these sections to Sections in the order declared here, from the report header to the report
    ''' footer.
    ''' </summary>
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_FaktKunde))
Me.Detail = New DataDynamics.ActiveReports.Detail
Me.txtKunde = New DataDynamics.ActiveReports.TextBox
Me.txtFakt = New DataDynamics.ActiveReports.TextBox
Me.txtInnb = New DataDynamics.ActiveReports.TextBox
Me.txtUte = New DataDynamics.ActiveReports.TextBox
Me.txtTap = New DataDynamics.ActiveReports.TextBox
Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
Me.Line3 = New DataDynamics.ActiveReports.Line
Me.txtTotFakt = New DataDynamics.ActiveReports.TextBox
Me.txtTotInnb = New DataDynamics.ActiveReports.TextBox
Me.txtTotUte = New DataDynamics.ActiveReports.TextBox
Me.txtTotTap = New DataDynamics.ActiveReports.TextBox
Me.Label6 = New DataDynamics.ActiveReports.Label
Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
Me.lblHeader = New DataDynamics.ActiveReports.Label
Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
Me.Line1 = New DataDynamics.ActiveReports.Line
Me.Sidenr = New DataDynamics.ActiveReports.TextBox
Me.Firma = New DataDynamics.ActiveReports.TextBox
Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
Me.Label1 = New DataDynamics.ActiveReports.Label
Me.Label2 = New DataDynamics.ActiveReports.Label
Me.Label3 = New DataDynamics.ActiveReports.Label
Me.Label4 = New DataDynamics.ActiveReports.Label
Me.Label5 = New DataDynamics.ActiveReports.Label
Me.Line2 = New DataDynamics.ActiveReports.Line
Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtInnb, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtUte, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtTap, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtTotFakt, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtTotInnb, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtTotUte, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.txtTotTap, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
'
'Detail
'
Me.Detail.ColumnSpacing = 0!
Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde, Me.txtFakt, Me.txtInnb, Me.txtUte, Me.txtTap})
Me.Detail.Height = 0.1979167!
Me.Detail.Name = "Detail"
'
'txtKunde
'
Me.txtKunde.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtKunde.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtKunde.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtKunde.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtKunde.DistinctField = Nothing
Me.txtKunde.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtKunde.Location = CType(resources.GetObject("txtKunde.Location"), System.Drawing.PointF)
Me.txtKunde.MultiLine = False
Me.txtKunde.Name = "txtKunde"
Me.txtKunde.OutputFormat = Nothing
Me.txtKunde.Size = New System.Drawing.SizeF(3.641667!, 0.1965278!)
Me.txtKunde.Text = Nothing
'
'txtFakt
'
Me.txtFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtFakt.DistinctField = Nothing
Me.txtFakt.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtFakt.Location = CType(resources.GetObject("txtFakt.Location"), System.Drawing.PointF)
Me.txtFakt.MultiLine = False
Me.txtFakt.Name = "txtFakt"
Me.txtFakt.OutputFormat = "#,##0.00"
Me.txtFakt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtFakt.Text = Nothing
'
'txtInnb
'
Me.txtInnb.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtInnb.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtInnb.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtInnb.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtInnb.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtInnb.DistinctField = Nothing
Me.txtInnb.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtInnb.Location = CType(resources.GetObject("txtInnb.Location"), System.Drawing.PointF)
Me.txtInnb.MultiLine = False
Me.txtInnb.Name = "txtInnb"
Me.txtInnb.OutputFormat = "#,##0.00"
Me.txtInnb.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtInnb.Text = Nothing
'
'txtUte
'
Me.txtUte.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtUte.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtUte.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtUte.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtUte.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtUte.DistinctField = Nothing
Me.txtUte.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtUte.Location = CType(resources.GetObject("txtUte.Location"), System.Drawing.PointF)
Me.txtUte.MultiLine = False
Me.txtUte.Name = "txtUte"
Me.txtUte.OutputFormat = "#,##0.00"
Me.txtUte.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
Me.txtUte.Text = Nothing
'
'txtTap
'
Me.txtTap.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtTap.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTap.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTap.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTap.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTap.DistinctField = Nothing
Me.txtTap.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtTap.Location = CType(resources.GetObject("txtTap.Location"), System.Drawing.PointF)
Me.txtTap.MultiLine = False
Me.txtTap.Name = "txtTap"
Me.txtTap.OutputFormat = "#,##0.00"
Me.txtTap.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtTap.Text = Nothing
'
'ReportHeader
'
Me.ReportHeader.Height = 0!
Me.ReportHeader.Name = "ReportHeader"
'
'ReportFooter
'
Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.txtTotFakt, Me.txtTotInnb, Me.txtTotUte, Me.txtTotTap, Me.Label6})
Me.ReportFooter.Height = 0.2909722!
Me.ReportFooter.KeepTogether = True
Me.ReportFooter.Name = "ReportFooter"
'
'Line3
'
Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line3.LineWeight = 1.0!
Me.Line3.Name = "Line3"
Me.Line3.X1 = 0!
Me.Line3.X2 = 6.988194!
Me.Line3.Y1 = 0!
Me.Line3.Y2 = 0!
'
'txtTotFakt
'
Me.txtTotFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtTotFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotFakt.DistinctField = Nothing
Me.txtTotFakt.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtTotFakt.Location = CType(resources.GetObject("txtTotFakt.Location"), System.Drawing.PointF)
Me.txtTotFakt.MultiLine = False
Me.txtTotFakt.Name = "txtTotFakt"
Me.txtTotFakt.OutputFormat = "#,##0.00"
Me.txtTotFakt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtTotFakt.Text = Nothing
'
'txtTotInnb
'
Me.txtTotInnb.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtTotInnb.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotInnb.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotInnb.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotInnb.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotInnb.DistinctField = Nothing
Me.txtTotInnb.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtTotInnb.Location = CType(resources.GetObject("txtTotInnb.Location"), System.Drawing.PointF)
Me.txtTotInnb.MultiLine = False
Me.txtTotInnb.Name = "txtTotInnb"
Me.txtTotInnb.OutputFormat = "#,##0.00"
Me.txtTotInnb.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtTotInnb.Text = Nothing
'
'txtTotUte
'
Me.txtTotUte.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtTotUte.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotUte.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotUte.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotUte.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotUte.DistinctField = Nothing
Me.txtTotUte.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtTotUte.Location = CType(resources.GetObject("txtTotUte.Location"), System.Drawing.PointF)
Me.txtTotUte.MultiLine = False
Me.txtTotUte.Name = "txtTotUte"
Me.txtTotUte.OutputFormat = "#,##0.00"
Me.txtTotUte.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
Me.txtTotUte.Text = Nothing
'
'txtTotTap
'
Me.txtTotTap.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.txtTotTap.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotTap.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotTap.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotTap.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.txtTotTap.DistinctField = Nothing
Me.txtTotTap.Font = New System.Drawing.Font("Arial", 8.0!)
Me.txtTotTap.Location = CType(resources.GetObject("txtTotTap.Location"), System.Drawing.PointF)
Me.txtTotTap.MultiLine = False
Me.txtTotTap.Name = "txtTotTap"
Me.txtTotTap.OutputFormat = "#,##0.00"
Me.txtTotTap.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.txtTotTap.Text = Nothing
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
Me.Label6.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
Me.Label6.Text = "Totalt for perioden"
'
'PageHeader
'
Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader})
Me.PageHeader.Height = 0.2909722!
Me.PageHeader.Name = "PageHeader"
'
'lblHeader
'
Me.lblHeader.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.lblHeader.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.lblHeader.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.lblHeader.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.lblHeader.Font = New System.Drawing.Font("Arial", 14.0!)
Me.lblHeader.HyperLink = Nothing
Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
Me.lblHeader.Name = "lblHeader"
Me.lblHeader.Size = New System.Drawing.SizeF(6.988194!, 0.2951389!)
Me.lblHeader.Text = "Fakturert pr. kunde i perioden"
'
'PageFooter
'
Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Sidenr, Me.Firma})
Me.PageFooter.Height = 0.2909722!
Me.PageFooter.Name = "PageFooter"
'
'Line1
'
Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line1.LineWeight = 1.0!
Me.Line1.Name = "Line1"
Me.Line1.X1 = 0!
Me.Line1.X2 = 6.988194!
Me.Line1.Y1 = 0!
Me.Line1.Y2 = 0!
'
'Sidenr
'
Me.Sidenr.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.Sidenr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Sidenr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Sidenr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Sidenr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Sidenr.DistinctField = Nothing
Me.Sidenr.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Sidenr.Location = CType(resources.GetObject("Sidenr.Location"), System.Drawing.PointF)
Me.Sidenr.Name = "Sidenr"
Me.Sidenr.OutputFormat = "#,##0.00"
Me.Sidenr.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
Me.Sidenr.Text = "Field1"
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
Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Line2})
Me.GroupHeader1.Height = 0.1979167!
Me.GroupHeader1.KeepTogether = True
Me.GroupHeader1.Name = "GroupHeader1"
'
'Label1
'
Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Label1.HyperLink = Nothing
Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.Label1.Text = "Fakturert"
'
'Label2
'
Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Label2.HyperLink = Nothing
Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.Label2.Text = "Innbetalt"
'
'Label3
'
Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Label3.HyperLink = Nothing
Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
Me.Label3.Name = "Label3"
Me.Label3.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
Me.Label3.Text = "Utestående"
'
'Label4
'
Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Label4.HyperLink = Nothing
Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
Me.Label4.Name = "Label4"
Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
Me.Label4.Text = "Avskrevet"
'
'Label5
'
Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!)
Me.Label5.HyperLink = Nothing
Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
Me.Label5.Text = "Kunde"
'
'Line2
'
Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
Me.Line2.LineWeight = 1.0!
Me.Line2.Name = "Line2"
Me.Line2.X1 = 0!
Me.Line2.X2 = 6.988194!
Me.Line2.Y1 = 0.1965278!
Me.Line2.Y2 = 0.1965278!
'
'GroupFooter1
'
Me.GroupFooter1.Height = 0!
Me.GroupFooter1.KeepTogether = True
Me.GroupFooter1.Name = "GroupFooter1"
'
'PageSettings
'
Me.PageSettings.Margins.Bottom = 0.5!
Me.PageSettings.Margins.Left = 0.5!
Me.PageSettings.Margins.Right = 0.5!
Me.PageSettings.Margins.Top = 0.5!
Me.PageSettings.PaperHeight = 11.69!
Me.PageSettings.PaperWidth = 8.27!
Me.PrintWidth = 7.065972!
Me.Sections.Add(Me.ReportHeader)
Me.Sections.Add(Me.PageHeader)
Me.Sections.Add(Me.GroupHeader1)
Me.Sections.Add(Me.Detail)
Me.Sections.Add(Me.GroupFooter1)
Me.Sections.Add(Me.PageFooter)
Me.Sections.Add(Me.ReportFooter)
CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtInnb, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtUte, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtTap, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtTotFakt, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtTotInnb, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtTotUte, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.txtTotTap, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()

End Sub

    ''' <summary>
    ''' Runs once per customer row. It fills the five columns from the current rsKunde row and three
    ''' Journal sums, adds the amounts to the totals, then moves rsKunde on and tells the engine
    ''' whether to print another detail row. On an empty customer set it fills nothing.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

        '** Første post ***********
        If rsKunde.EOF <> True Then

            '*** Kunde **
            txtKunde.Text = mod_Main.BStr(rsKunde.Fields("Firma").Value)

            '*** Fakturert ***
            rsLinje = New ADODB.RecordsetClass
            ' Codes 3100 and 3120 make up the invoiced amount. Between includes both Fra and Til.
            rsLinje.Open("SELECT Sum(Journal.Pris) AS SumOfPris" & _
            " From Journal WHERE (((Journal.KID)=" & rsKunde.Fields("ID").Value & ")" & _
            " AND ((Journal.Kode)=3100 Or (Journal.Kode)=3120)" & _
            " AND ((Journal.Slettet)=0) AND ((Journal.Dato) Between " & mod_Main.sqlDato(Fra) & " And " & mod_Main.sqlDato(Til) & "));", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF <> True Then
                ' A Sum with no matching rows still returns one row whose value is Null, so this
                ' test, not the EOF test, is what catches a customer with no invoices in the
                ' period.
                If IsDBNull(rsLinje.Fields("SumOfPris").Value) <> True Then
                    txtFakt.Text = Format(mod_Main.BNum(rsLinje.Fields("SumOfPris").Value), "Fixed")
                Else
                    ' This literal is read back by CDbl below, so it matches Fixed output only
                    ' where the decimal separator is a comma.
                    txtFakt.Text = "0,00"
                End If
            Else
                ' Reached only if the query returns no row at all.
                txtFakt.Text = "0,00"
            End If
            ' Amounts are read back from the shown text, so each sum is rounded to two decimals
            ' before it is added to the totals.
            Fakt = CDbl(txtFakt.Text)

            '*** Innbetalt ***
            rsLinje = New ADODB.RecordsetClass
            ' Payments are summed from the Hon column under codes 1020 and 1030. The sign is
            ' flipped for display, so a negative sum shows as a positive paid amount.
            rsLinje.Open("SELECT Sum(Journal.Hon) AS SumOfHon" & _
            " From Journal WHERE (((Journal.KID)=" & rsKunde.Fields("ID").Value & ")" & _
            " AND ((Journal.Kode)=1020 Or (Journal.Kode)=1030)" & _
            " AND ((Journal.Slettet)=0) AND ((Journal.Dato) Between " & mod_Main.sqlDato(Fra) & " And " & mod_Main.sqlDato(Til) & "));", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF <> True Then
                If IsDBNull(rsLinje.Fields("SumOfHon").Value) <> True Then
                    txtInnb.Text = Format(mod_Main.BNum(rsLinje.Fields("SumOfHon").Value * -1), "Fixed")
                Else
                    txtInnb.Text = "0,00"
                End If
            Else
                txtInnb.Text = "0,00"
            End If
            ' Negating the shown figure again gives Innb the sign that SumOfHon had, rounded to
            ' two decimals.
            Innb = CDbl(txtInnb.Text) * -1

            '*** Utestående ***
            txtUte.Text = Format(Fakt - CDbl(txtInnb.Text), "Fixed")
            ' Example: invoiced 1000 and SumOfHon -400 show 400 paid and 600 outstanding, while
            ' Innb holds -400 and Ute -600 for the totals.
            Ute = CDbl(txtUte.Text) * -1

            '*** Avskrevet ***
            rsLinje = New ADODB.RecordsetClass
            ' Write-offs use code 1040 alone, also from Hon, and are shown and stored with the
            ' same sign handling as payments.
            rsLinje.Open("SELECT Sum(Journal.Hon) AS SumOfHon" & _
            " From Journal WHERE (((Journal.KID)=" & rsKunde.Fields("ID").Value & ")" & _
            " AND ((Journal.Kode)=1040)" & _
            " AND ((Journal.Slettet)=0) AND ((Journal.Dato) Between " & mod_Main.sqlDato(Fra) & " And " & mod_Main.sqlDato(Til) & "));", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF <> True Then
                If IsDBNull(rsLinje.Fields("SumOfHon").Value) <> True Then
                    txtTap.Text = Format(mod_Main.BNum(rsLinje.Fields("SumOfHon").Value * -1), "Fixed")
                Else
                    txtTap.Text = "0,00"
                End If
            Else
                txtTap.Text = "0,00"
            End If
            Tap = CDbl(txtTap.Text) * -1

            '*** Totalt for kunden ***
            TotFakt = TotFakt + Fakt
            TotInnb = TotInnb + Innb
            TotUte = TotUte + Ute
            TotTap = TotTap + Tap
            ' Clearing the per-customer values ends this customer's pass. Each one is assigned
            ' again before it is read on the next call.
            Fakt = 0
            Innb = 0
            Ute = 0
            Tap = 0

            '*** Neste kunde ***************
            rsKunde.MoveNext()
            ' MoveNext runs before this test, so EOF here means the customer just formatted was
            ' the last one.
            If rsKunde.EOF <> True Then
                ' Leaving out NextRecord keeps the engine on the same data record, so it formats
                ' Detail again and this handler runs for the next customer.
                Me.LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection
            Else
                ' Adding NextRecord on the last customer lets the engine move past its own record
                ' and go on to the footers.
                Me.LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.NextRecord Or DataDynamics.ActiveReports.LayoutAction.PrintSection
            End If

        End If

    End Sub

    ''' <summary>
    ''' Runs as each page ends. The company name comes from mod_Main.Firm.Navn, and PageNumber is
    ''' the engine's current page, so the third page shows "Side 3".
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        Firma.Text = mod_Main.Firm.Navn
        Sidenr.Text = "Side " & PageNumber

    End Sub

    ''' <summary>
    ''' Runs after the last detail row, so the totals include every customer. For example, a TotInnb
    ''' of -400 prints as 400 with two decimals.
    ''' </summary>
    Private Sub ReportFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReportFooter.Format

        txtTotFakt.Text = Format(TotFakt, "Fixed")
        txtTotInnb.Text = Format(TotInnb * -1, "Fixed")
        txtTotUte.Text = Format(TotUte * -1, "Fixed")
        txtTotTap.Text = Format(TotTap * -1, "Fixed")

    End Sub

    ''' <summary>
    ''' ReportStart runs before any section is formatted, so rsKunde is open and on its first row
    ''' when Detail_Format first reads it.
    ''' </summary>
    Private Sub rpt_FaktKunde_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        ' From here on, any runtime error jumps to Feil.
        On Error GoTo Feil

        Call mod_Main.Prn.SettPrinter2(Me, "rptStandard", False)

        ' The dates are joined in the default date format of the current culture.
        lblHeader.Text = "Fakturert pr. kunde i perioden " & Fra & " - " & Til

        '*** Kunde ***
        rsKunde = New ADODB.RecordsetClass
        ' The WHERE on Journal columns drops customers with no matching entry, so the LEFT JOIN
        ' keeps no extra rows. Codes 1010 and 1015 list a customer, but none of the sums use them,
        ' so such a customer shows zeros. A customer with only 1040 entries is not listed.
        rsKunde.Open("SELECT Kontakt.ID, Kontakt.Firma FROM Kontakt LEFT JOIN Journal ON Kontakt.ID = Journal.KID " & _
        "WHERE (((Journal.Dato) Between " & mod_Main.sqlDato(Fra) & " And " & mod_Main.sqlDato(Til) & ") " & _
        "AND ((Journal.Kode)=3100 Or (Journal.Kode)=3120 Or (Journal.Kode)=1010 Or (Journal.Kode)=1015 Or (Journal.Kode)=1020 Or (Journal.Kode)=1030) " & _
        "AND ((Journal.Slettet)=0)) GROUP BY Kontakt.ID, Kontakt.Firma ORDER BY Kontakt.Firma", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rsKunde.EOF <> True Then
            ' Moving to the last row makes RecordCount complete on this keyset cursor. MoveFirst
            ' then rewinds so Detail_Format starts at the first customer. On an empty set
            ' TotPoster stays 0.
            rsKunde.MoveLast()
            TotPoster = rsKunde.RecordCount
            rsKunde.MoveFirst()
        End If

        ' Exit Sub keeps the normal path from falling through into the Feil handler.
        Exit Sub

Feil:
        ' Errors are shown and cleared, not raised, so the report goes on running.
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical, )
        Call Err.Clear()

    End Sub

End Class
