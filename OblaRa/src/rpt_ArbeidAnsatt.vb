Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Lists TSkjema rows per employee between Fra and Til, grouped by worker name, with a subtotal per
''' group and a grand total in the report footer.
''' </summary>
Public Class rpt_ArbeidAnsatt
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    ''' <summary>
    ''' gh is the group header; it breaks on the Navn field. TextBox1 names it by its Name "gh" in
    ''' SummaryGroup, so renaming the section breaks the per-group subtotal.
    ''' </summary>
    Private WithEvents gh As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing
    Private Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private Line1 As DataDynamics.ActiveReports.Line = Nothing
    Private Line3 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' Bound to Navn in the group header, so it prints once for each worker group rather than on
    ''' every detail row.
    ''' </summary>
    Private txtNavn As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label As DataDynamics.ActiveReports.Label = Nothing
    Private Label2 As DataDynamics.ActiveReports.Label = Nothing
    Private Label3 As DataDynamics.ActiveReports.Label = Nothing
    Private Label4 As DataDynamics.ActiveReports.Label = Nothing
    Private Label5 As DataDynamics.ActiveReports.Label = Nothing
    Private txtJobbNr As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' Bound to Innmeldt and shown with the "Short Date" format, so only the date part prints.
    ''' </summary>
    Private txtInnmeldt As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtArbeid As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtFirma As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' Shows each row's Sum in currency format ("c"), using the current culture's currency symbol
    ''' and decimals.
    ''' </summary>
    Private txtSum As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line2 As DataDynamics.ActiveReports.Line = Nothing
    Private SideNr As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' Sums the Sum column as a SubTotal over gh and restarts with each group. For example, rows of
    ''' 100 and 250 for one worker print 350 in that worker's group footer.
    ''' </summary>
    Private WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    ''' <summary>
    ''' Grand total of Sum over every row in the report, placed in the report footer. With WID 0 it
    ''' adds up all workers' subtotals.
    ''' </summary>
    Private WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private Firma As DataDynamics.ActiveReports.TextBox = Nothing

    ''' <summary>
    ''' Fra, Til and WID must be set before the report runs, because ReportStart reads them to build
    ''' the query. WID 0 selects all employees.
    ''' </summary>
    Public Fra As Date
    Public Til As Date
    Public WID As Long
    Private rs As ADODB.Recordset

    ''' <summary>
    ''' Controls and sections stay Nothing until InitializeComponent has run, so setting Fra, Til
    ''' and WID after construction is fine.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_ArbeidAnsatt))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtJobbNr = New DataDynamics.ActiveReports.TextBox
        Me.txtInnmeldt = New DataDynamics.ActiveReports.TextBox
        Me.txtArbeid = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtSum = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.gh = New DataDynamics.ActiveReports.GroupHeader
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.txtNavn = New DataDynamics.ActiveReports.TextBox
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.Line5 = New DataDynamics.ActiveReports.Line
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInnmeldt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtJobbNr, Me.txtInnmeldt, Me.txtArbeid, Me.txtFirma, Me.txtSum})
        Me.Detail.Height = 0.2!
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
        Me.txtJobbNr.Size = New System.Drawing.SizeF(0.7874014!, 0.2!)
        Me.txtJobbNr.Text = "JobbNr"
        '
        'txtInnmeldt
        '
        Me.txtInnmeldt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnmeldt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnmeldt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnmeldt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnmeldt.DataField = "Innmeldt"
        Me.txtInnmeldt.DistinctField = Nothing
        Me.txtInnmeldt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtInnmeldt.Location = CType(resources.GetObject("txtInnmeldt.Location"), System.Drawing.PointF)
        Me.txtInnmeldt.Name = "txtInnmeldt"
        Me.txtInnmeldt.OutputFormat = "Short Date"
        Me.txtInnmeldt.Size = New System.Drawing.SizeF(0.7874014!, 0.2!)
        Me.txtInnmeldt.Text = "Innmeldt"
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
        Me.txtArbeid.Size = New System.Drawing.SizeF(2.283465!, 0.2!)
        Me.txtArbeid.Text = "Arbeid"
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DataField = "Firma"
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(2.204725!, 0.2!)
        Me.txtFirma.Text = "Firma"
        '
        'txtSum
        '
        Me.txtSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.DataField = "Sum"
        Me.txtSum.DistinctField = Nothing
        Me.txtSum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSum.Location = CType(resources.GetObject("txtSum.Location"), System.Drawing.PointF)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.OutputFormat = "c"
        Me.txtSum.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.txtSum.Text = "Sum"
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
        Me.Label1.Text = "Arbeid utført av hver ansatt i perioden"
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
        Me.Line2.X2 = 7.165354!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'SideNr
        '
        Me.SideNr.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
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
        Me.Firma.Size = New System.Drawing.SizeF(3.543056!, 0.1965278!)
        Me.Firma.Text = "Field1"
        '
        'gh
        '
        Me.gh.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.txtNavn, Me.Label, Me.Label2, Me.Label3, Me.Label4, Me.Label5})
        Me.gh.DataField = "Navn"
        Me.gh.Height = 0.4472222!
        Me.gh.KeepTogether = True
        Me.gh.Name = "gh"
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
        Me.Line3.X2 = 7.165354!
        Me.Line3.Y1 = 0.3937007!
        Me.Line3.Y2 = 0.3937007!
        '
        'txtNavn
        '
        Me.txtNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.DataField = "Navn"
        Me.txtNavn.DistinctField = Nothing
        Me.txtNavn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNavn.Location = CType(resources.GetObject("txtNavn.Location"), System.Drawing.PointF)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.OutputFormat = Nothing
        Me.txtNavn.Size = New System.Drawing.SizeF(2.755905!, 0.2!)
        Me.txtNavn.Text = "Navn"
        '
        'Label
        '
        Me.Label.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(0.7874014!, 0.1574803!)
        Me.Label.Text = "Ordre"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.7086611!, 0.1574803!)
        Me.Label2.Text = "Dato"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.102362!, 0.1574803!)
        Me.Label3.Text = "Arbeid"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.023622!, 0.1574803!)
        Me.Label4.Text = "Kunde"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.8661417!, 0.1574803!)
        Me.Label5.Text = "Sum"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox1, Me.Line4})
        Me.GroupFooter1.Height = 0.2519685!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'TextBox1
        '
        Me.TextBox1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.TextBox1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.DataField = "Sum"
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = "c"
        Me.TextBox1.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.TextBox1.SummaryGroup = "gh"
        Me.TextBox1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.TextBox1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox1.Text = "Sum"
        '
        'Line4
        '
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 7.18504!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox2, Me.Line5})
        Me.ReportFooter1.Height = 0.25!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'TextBox2
        '
        Me.TextBox2.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.TextBox2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.DataField = "Sum"
        Me.TextBox2.DistinctField = Nothing
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = "c"
        Me.TextBox2.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.TextBox2.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox2.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.TextBox2.Text = "Sum"
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 7.177083!
        Me.Line5.Y1 = 0.0!
        Me.Line5.Y2 = 0.0!
        '
        'rpt_ArbeidAnsatt
        '
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.222222!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.gh)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInnmeldt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format

    End Sub

    Private Sub gh_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles gh.Format

    End Sub

    ''' <summary>
    ''' Runs for every page, so the footer text is set again on each page.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        ' PageNumber is the current page, giving e.g. "Side 3".
        SideNr.Text = "Side " & PageNumber

    End Sub

    Private Sub rpt_ArbeidAnsatt_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource

        Dim s As String

        ' On any error the message is shown and the sub returns without assigning DataSource.
        On Error GoTo ErrorHandler
        Label1.Text = "Arbeid utført av hver ansatt i perioden " & dFormat(Fra) & " - " & dFormat(Til)
        Prn.SettPrinter2 _
            (Me, "rptStandard", False)


        ' With WID 0, every row whose TSkjema.WID is above zero is taken; otherwise only that
        ' employee's rows. Between includes both Fra and Til.
        If WID = 0 Then
            ' Rows must be sorted on Worker.Navn first because the gh group breaks on Navn.
            ' Unsorted, one employee would split over several groups. Two employees with the same
            ' name share one group and subtotal.
            s = "SELECT Worker.Navn, TSkjema.JobbNr, TSkjema.Innmeldt, TSkjema.Arbeid, " & _
            "Kontakt.Firma, TSkjema.Sum FROM Worker INNER JOIN (TSkjema INNER JOIN Kontakt ON " & _
            "TSkjema.KID = Kontakt.ID) ON Worker.ID = TSkjema.WID WHERE (((TSkjema.Innmeldt) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((TSkjema.WID)>0)) ORDER BY " & _
            "Worker.Navn, TSkjema.JobbNr;"
        Else
            ' WID is a Long and is concatenated as a number, e.g. WID 7 gives "(TSkjema.WID)= 7".
            ' A negative WID is not handled like 0. Both branches select the same six columns,
            ' which the controls' DataField bindings depend on.
            s = "SELECT Worker.Navn, TSkjema.JobbNr, TSkjema.Innmeldt, TSkjema.Arbeid, " & _
            "Kontakt.Firma, TSkjema.Sum FROM Worker INNER JOIN (TSkjema INNER JOIN Kontakt ON " & _
            "TSkjema.KID = Kontakt.ID) ON Worker.ID = TSkjema.WID WHERE (((TSkjema.Innmeldt) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((TSkjema.WID)= " & WID & ")) ORDER BY " & _
            "Worker.Navn, TSkjema.JobbNr;"
        End If


        ds.ConnectionString = ConStr

        ds.SQL = s
        ' DataSource is assigned only after the title, printer setup and SQL steps succeed. An
        ' earlier error jumps past this line, and the report starts with no data source.
        Me.DataSource = ds

        ' Without this exit, a successful run would fall through into ErrorHandler and show an
        ' empty error message box.
        Exit Sub
ErrorHandler:
        ' Shows the error number and description together, e.g. "5 Invalid procedure call".
        MsgBox(Err.Number & " " & Err.Description, vbCritical)
        ' Clears Err so the handled error does not remain in the Err object after the report
        ' starts.
        Err.Clear()
    End Sub

End Class
