Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Renders a work-description sheet: the page header shows the firm's own lines and the customer's
''' address, and the detail band prints one ArbBesk text per row that the query in ReportStart
''' returns.
''' </summary>
Public Class rpt_ArbBesk

    Inherits DataDynamics.ActiveReports.ActiveReport
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing
    ''' <summary>
    ''' WithEvents is required so that the Handles clause on PageHeader_Format can attach to this
    ''' section.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private C1 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C3 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C4 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C5 As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label41 As DataDynamics.ActiveReports.Label = Nothing
    Private Label42 As DataDynamics.ActiveReports.Label = Nothing
    Private txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' The DataField values on these header boxes must match the column names that both SQL
    ''' branches select. If a column is renamed in the query, its box no longer binds to the data,
    ''' and it keeps its design-time Text.
    ''' </summary>
    Private txtFirma As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtAdr1 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtAdr2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPost As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPoststedsnavn As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtjobbNr As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' Y 2.263889 falls just inside the header height of 2.28125, so this rule sits at the bottom
    ''' edge of the header.
    ''' </summary>
    Private Line2 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' This is the only bound control in the detail band. In invoice mode the inner join yields one
    ''' row for each matching Journal row, so a job with two journal rows on the same FaktID prints
    ''' its description twice.
    ''' </summary>
    Private txtArbBesk As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line1 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' The caller sets exactly one of these to a positive value before the report runs. The other
    ''' one stays zero.
    ''' </summary>
    Public FaktID As Long, Jobbnr As Long

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    ' NOTE: The following procedure is required by ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_ArbBesk))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtArbBesk = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.C1 = New DataDynamics.ActiveReports.TextBox
        Me.C2 = New DataDynamics.ActiveReports.TextBox
        Me.C3 = New DataDynamics.ActiveReports.TextBox
        Me.C4 = New DataDynamics.ActiveReports.TextBox
        Me.C5 = New DataDynamics.ActiveReports.TextBox
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr2 = New DataDynamics.ActiveReports.TextBox
        Me.txtPost = New DataDynamics.ActiveReports.TextBox
        Me.txtPoststedsnavn = New DataDynamics.ActiveReports.TextBox
        Me.txtjobbNr = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line1 = New DataDynamics.ActiveReports.Line
        CType(Me.txtArbBesk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtjobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtArbBesk})
        Me.Detail.Height = 0.2388889!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtArbBesk
        '
        Me.txtArbBesk.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbBesk.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbBesk.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbBesk.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbBesk.DataField = "ArbBesk"
        Me.txtArbBesk.DistinctField = Nothing
        Me.txtArbBesk.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArbBesk.Location = CType(resources.GetObject("txtArbBesk.Location"), System.Drawing.PointF)
        Me.txtArbBesk.Name = "txtArbBesk"
        Me.txtArbBesk.OutputFormat = Nothing
        Me.txtArbBesk.Size = New System.Drawing.SizeF(6.299305!, 0.1965278!)
        Me.txtArbBesk.Text = Nothing
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.Label41, Me.Label42, Me.txtDato, Me.txtFirma, Me.txtAdr1, Me.txtAdr2, Me.txtPost, Me.txtPoststedsnavn, Me.txtjobbNr, Me.Line2})
        Me.PageHeader.Height = 2.28125!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(1.96875!, 0.2951389!)
        Me.Label1.Text = "Arbeidsbeskrivelse"
        '
        'C1
        '
        Me.C1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.DistinctField = Nothing
        Me.C1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C1.Location = CType(resources.GetObject("C1.Location"), System.Drawing.PointF)
        Me.C1.Name = "C1"
        Me.C1.OutputFormat = Nothing
        Me.C1.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)
        Me.C1.Text = Nothing
        '
        'C2
        '
        Me.C2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.DistinctField = Nothing
        Me.C2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C2.Location = CType(resources.GetObject("C2.Location"), System.Drawing.PointF)
        Me.C2.Name = "C2"
        Me.C2.OutputFormat = Nothing
        Me.C2.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)
        Me.C2.Text = Nothing
        '
        'C3
        '
        Me.C3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.DistinctField = Nothing
        Me.C3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C3.Location = CType(resources.GetObject("C3.Location"), System.Drawing.PointF)
        Me.C3.Name = "C3"
        Me.C3.OutputFormat = Nothing
        Me.C3.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)
        Me.C3.Text = Nothing
        '
        'C4
        '
        Me.C4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.DistinctField = Nothing
        Me.C4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C4.Location = CType(resources.GetObject("C4.Location"), System.Drawing.PointF)
        Me.C4.Name = "C4"
        Me.C4.OutputFormat = Nothing
        Me.C4.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)
        Me.C4.Text = Nothing
        '
        'C5
        '
        Me.C5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.DistinctField = Nothing
        Me.C5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.C5.Location = CType(resources.GetObject("C5.Location"), System.Drawing.PointF)
        Me.C5.Name = "C5"
        Me.C5.OutputFormat = Nothing
        Me.C5.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)
        Me.C5.Text = Nothing
        '
        'Label41
        '
        Me.Label41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label41.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.HyperLink = Nothing
        Me.Label41.Location = CType(resources.GetObject("Label41.Location"), System.Drawing.PointF)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label41.Text = "Dato"
        '
        'Label42
        '
        Me.Label42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label42.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.HyperLink = Nothing
        Me.Label42.Location = CType(resources.GetObject("Label42.Location"), System.Drawing.PointF)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label42.Text = "Nummer"
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.DistinctField = Nothing
        Me.txtDato.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"), System.Drawing.PointF)
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = Nothing
        Me.txtDato.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtDato.Text = "Dato"
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DataField = "Firma"
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)
        Me.txtFirma.Text = "Firma"
        '
        'txtAdr1
        '
        Me.txtAdr1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.DataField = "Adr1"
        Me.txtAdr1.DistinctField = Nothing
        Me.txtAdr1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdr1.Location = CType(resources.GetObject("txtAdr1.Location"), System.Drawing.PointF)
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.OutputFormat = Nothing
        Me.txtAdr1.Size = New System.Drawing.SizeF(2.3625!, 0.1965278!)
        Me.txtAdr1.Text = "Adr1"
        '
        'txtAdr2
        '
        Me.txtAdr2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.DataField = "Adr2"
        Me.txtAdr2.DistinctField = Nothing
        Me.txtAdr2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdr2.Location = CType(resources.GetObject("txtAdr2.Location"), System.Drawing.PointF)
        Me.txtAdr2.Name = "txtAdr2"
        Me.txtAdr2.OutputFormat = Nothing
        Me.txtAdr2.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)
        Me.txtAdr2.Text = "Adr2"
        '
        'txtPost
        '
        Me.txtPost.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.DataField = "Post"
        Me.txtPost.DistinctField = Nothing
        Me.txtPost.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPost.Location = CType(resources.GetObject("txtPost.Location"), System.Drawing.PointF)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.OutputFormat = Nothing
        Me.txtPost.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.txtPost.Text = "Post"
        '
        'txtPoststedsnavn
        '
        Me.txtPoststedsnavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.DataField = "Poststedsnavn"
        Me.txtPoststedsnavn.DistinctField = Nothing
        Me.txtPoststedsnavn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPoststedsnavn.Location = CType(resources.GetObject("txtPoststedsnavn.Location"), System.Drawing.PointF)
        Me.txtPoststedsnavn.Name = "txtPoststedsnavn"
        Me.txtPoststedsnavn.OutputFormat = Nothing
        Me.txtPoststedsnavn.Size = New System.Drawing.SizeF(1.772222!, 0.1965278!)
        Me.txtPoststedsnavn.Text = "Poststedsnavn"
        '
        'txtjobbNr
        '
        Me.txtjobbNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtjobbNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtjobbNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtjobbNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtjobbNr.DataField = "JobbNr"
        Me.txtjobbNr.DistinctField = Nothing
        Me.txtjobbNr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtjobbNr.Location = CType(resources.GetObject("txtjobbNr.Location"), System.Drawing.PointF)
        Me.txtjobbNr.Name = "txtjobbNr"
        Me.txtjobbNr.OutputFormat = Nothing
        Me.txtjobbNr.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtjobbNr.Text = "Field1"
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.09861111!
        Me.Line2.X2 = 6.988194!
        Me.Line2.Y1 = 2.263889!
        Me.Line2.Y2 = 2.263889!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1})
        Me.PageFooter.Height = 0.5!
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
        Me.Line1.X1 = 0.09861111!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.09861111!
        Me.Line1.Y2 = 0.09861111!
        '
        'rpt_ArbBesk
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "", 30)
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtArbBesk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtjobbNr, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#Region "DDSuite made events"
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

#End Region

    ''' <summary>
    ''' ReportStart fires before the report fetches its data. That is why this handler can replace
    ''' the empty OleDBDataSource the designer assigned and still have its query run.
    ''' </summary>
    Private Sub rpt_ArbBesk_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' This local ds shadows the public field and is the one bound below.
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource()
        Prn.SettPrinter2(Me, "rptStandard", False)
        With Me
            ' The lab's own header lines come from Firm, not from the query.
            .C1.Text = mod_Main.BStr(Firm.Navn)
            .C2.Text = mod_Main.BStr(Firm.Adr1)
            .C3.Text = mod_Main.BStr(Firm.Adr2)
            ' Concatenation always inserts the space, so if the lookup returns an empty string,
            ' this line ends in a trailing space.
            .C4.Text = mod_Main.BStr(Firm.Post) & " " & mod_Main.FinnPostSted(Firm.Post)
            ' This is the print date, not a job date.
            .txtDato.Text = mod_Main.dFormat(Now)
            ds.ConnectionString = ConStr
            ' Neither branch sets SQL when both values are zero or both are positive. The report
            ' is then bound to a source with no query.
            If Jobbnr = 0 And FaktID > 0 Then
                ' This is the invoice mode. The inner join with Journal lists only the jobs that
                ' have a journal row carrying this FaktID.
                ds.SQL = "SELECT " & _
                                  "Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, " & _
                                  "Kontakt.Post, PostNr.Poststedsnavn, TSkjema.ArbBesk, " & _
                                  "Journal.FaktID, TSkjema.JobbNr " & _
                             "FROM (Journal INNER JOIN TSkjema ON Journal.JobbNr = TSkjema.JobbNr) LEFT JOIN (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) ON TSkjema.KID = Kontakt.ID " & _
                             "WHERE (((Journal.FaktID)=" & FaktID & "));"


            ElseIf FaktID = 0 And Jobbnr > 0 Then
                ' This is the single-job mode. The left joins keep the job row even with no
                ' matching customer or post code, and those fields then print blank.
                ds.SQL = "SELECT Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, " & _
                            "PostNr.Poststedsnavn, TSkjema.ArbBesk, " & _
                            "TSkjema.JobbNr " & _
                            "FROM TSkjema LEFT JOIN (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) ON TSkjema.KID = Kontakt.ID " & _
                            "WHERE (((TSkjema.JobbNr)=" & Jobbnr & "));"
            End If


            ' FaktID and Jobbnr are Long, so only digits reach the WHERE clause. For example,
            ' FaktID 42 gives "WHERE (((Journal.FaktID)=42));". The source must have its SQL set
            ' before it is assigned here.
            .DataSource = ds
        End With
    End Sub
End Class
