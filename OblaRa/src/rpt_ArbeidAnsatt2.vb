''' <summary>
''' Lists one employee's journal rows for work codes 110000 and 120000 within a date range, grouped
''' by entry text, with the Ant amounts summed per group and over the whole report. The layout is
''' built in InitializeComponent. The SQL source is attached in ReportStart. So Fra, Til and WID
''' only take effect if they are set before the report runs.
''' </summary>
Public Class rpt_ArbeidAnsatt2
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Breaks on Gruppe, which the query fills from Tekst. Because rows are ordered by Tekst, each
    ''' distinct text forms exactly one group.
    ''' </summary>
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private txtGruppe As DataDynamics.ActiveReports.TextBox
    Private txtJobbNr As DataDynamics.ActiveReports.TextBox
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private txtAnt As DataDynamics.ActiveReports.TextBox
    Private txtTekst As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Field1 sums Ant for the current group and restarts at each group. For example, rows A=2, A=3
    ''' and B=4 give footers of 5 and 4.
    ''' </summary>
    Private Field1 As DataDynamics.ActiveReports.TextBox
    Private Label1 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Field2 sums Ant over every row of the report, so the same example gives 9.
    ''' </summary>
    Private Field2 As DataDynamics.ActiveReports.TextBox
    Private Label2 As DataDynamics.ActiveReports.Label
    Public Fra, Til As DateTime
    ''' <summary>
    ''' Employee key matched against Journal.WID.
    ''' </summary>
    Public WID As Long

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_ArbeidAnsatt2))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtJobbNr = New DataDynamics.ActiveReports.TextBox
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtAnt = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.Field2 = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.txtGruppe = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Field1 = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtJobbNr, Me.txtDato, Me.txtAnt, Me.txtTekst})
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
        Me.txtJobbNr.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtJobbNr.Text = "JobbNr"
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.DataField = "Dato"
        Me.txtDato.DistinctField = Nothing
        Me.txtDato.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"), System.Drawing.PointF)
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = "dd.MM.yyyy"
        Me.txtDato.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.txtDato.Text = "Dato"
        '
        'txtAnt
        '
        Me.txtAnt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtAnt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnt.DataField = "Ant"
        Me.txtAnt.DistinctField = Nothing
        Me.txtAnt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAnt.Location = CType(resources.GetObject("txtAnt.Location"), System.Drawing.PointF)
        Me.txtAnt.Name = "txtAnt"
        Me.txtAnt.OutputFormat = Nothing
        Me.txtAnt.Size = New System.Drawing.SizeF(0.5909723!, 0.1965278!)
        Me.txtAnt.Text = "Ant"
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
        Me.txtTekst.Size = New System.Drawing.SizeF(3.445139!, 0.1965278!)
        Me.txtTekst.Text = "Tekst"
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field2, Me.Label2})
        Me.ReportFooter.Height = 0.25!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
        '
        'Field2
        '
        Me.Field2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Field2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field2.DataField = "Ant"
        Me.Field2.DistinctField = "Ant"
        Me.Field2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Field2.Location = CType(resources.GetObject("Field2.Location"), System.Drawing.PointF)
        Me.Field2.Name = "Field2"
        Me.Field2.OutputFormat = Nothing
        Me.Field2.Size = New System.Drawing.SizeF(0.5909723!, 0.1965278!)
        Me.Field2.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.Field2.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.Field2.Text = "Ant"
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
        Me.Label2.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.Label2.Text = "Sum ansatt"
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGruppe})
        Me.GroupHeader1.DataField = "Gruppe"
        Me.GroupHeader1.Height = 0.1979167!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'txtGruppe
        '
        Me.txtGruppe.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.DataField = "Gruppe"
        Me.txtGruppe.DistinctField = Nothing
        Me.txtGruppe.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtGruppe.Location = CType(resources.GetObject("txtGruppe.Location"), System.Drawing.PointF)
        Me.txtGruppe.Name = "txtGruppe"
        Me.txtGruppe.OutputFormat = Nothing
        Me.txtGruppe.Size = New System.Drawing.SizeF(1.96875!, 0.1965278!)
        Me.txtGruppe.Text = "Gruppe"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Field1, Me.Label1})
        Me.GroupFooter1.Height = 0.1979167!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Field1
        '
        Me.Field1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Field1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.DataField = "Ant"
        Me.Field1.DistinctField = "Ant"
        Me.Field1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Field1.Location = CType(resources.GetObject("Field1.Location"), System.Drawing.PointF)
        Me.Field1.Name = "Field1"
        Me.Field1.OutputFormat = Nothing
        Me.Field1.Size = New System.Drawing.SizeF(0.5909723!, 0.1965278!)
        Me.Field1.SummaryGroup = "GroupHeader1"
        Me.Field1.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.Field1.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.Field1.Text = "Ant"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.Label1.Text = "Sum avdeling"
        '
        'rpt_ArbeidAnsatt2
        '
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

    End Sub

    ''' <summary>
    ''' Fra, Til and WID must be set before the report runs, because the query is built here from
    ''' their values at report start.
    ''' </summary>
    Private Sub rpt_ArbeidAnsatt2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim kilde As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        kilde.ConnectionString = ConStr
        ' Only work codes 110000 and 120000 for the employee in WID are listed, sorted by text;
        ' Between keeps entries dated on both Fra and Til.
        kilde.SQL = "SELECT Journal.JobbNr, Journal.Dato, Journal.Ant, Journal.Tekst AS Tekst, Journal.Tekst AS Gruppe FROM Journal WHERE (((Journal.Kode)=110000 Or (Journal.Kode)=120000) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.WID)= " & WID & ")) ORDER BY Journal.Tekst;"
        ' Replaces any data source the report had before it started, so the query built above is
        ' the one the report reads.
        Me.DataSource = kilde
    End Sub

End Class
