''' <summary>
''' Receipt report for one receipt number, with one detail line per billed journal row under a
''' single column-heading group.
''' </summary>
Public Class rpt_Kvittering
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Sections print in the order InitializeComponent adds them: page header, group header,
    ''' detail, group footer, page footer.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    ''' <summary>
    ''' The Sum box in GroupFooter1 names this section as its SummaryGroup by the string
    ''' "GroupHeader1", so renaming the section breaks that total.
    ''' </summary>
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing
    Private Label1 As DataDynamics.ActiveReports.Label = Nothing
    ''' <summary>
    ''' C1 to C5 have no DataField; ReportStart fills C1 to C4 from Firm, and C5 keeps the Nothing
    ''' text that InitializeComponent gives it.
    ''' </summary>
    Private C1 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C3 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C4 As DataDynamics.ActiveReports.TextBox = Nothing
    Private C5 As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label41 As DataDynamics.ActiveReports.Label = Nothing
    Private Label42 As DataDynamics.ActiveReports.Label = Nothing
    ''' <summary>
    ''' These header boxes take their values by DataField from query columns of the same names, so
    ''' renaming a column in the SELECT leaves its box unfilled.
    ''' </summary>
    Private txtNo As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtFirma As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtAdr1 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtAdr2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPost As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPoststedsnavn As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label44 As DataDynamics.ActiveReports.Label = Nothing
    Private Label45 As DataDynamics.ActiveReports.Label = Nothing
    Private Label46 As DataDynamics.ActiveReports.Label = Nothing
    Private Label47 As DataDynamics.ActiveReports.Label = Nothing
    Private Label48 As DataDynamics.ActiveReports.Label = Nothing
    Private Label49 As DataDynamics.ActiveReports.Label = Nothing
    Private Line1 As DataDynamics.ActiveReports.Line = Nothing
    Private Label53 As DataDynamics.ActiveReports.Label = Nothing
    ''' <summary>
    ''' Detail boxes are bound by DataField, and txtOrdreNo binds JobbNr with format "0", so each
    ''' journal row prints its own line.
    ''' </summary>
    Private txtVareNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtTekst As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtHon As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPris As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtAnt As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtOrdreNo As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtBatch As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line2 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' Sum binds Hon as a GrandTotal with format "#,##0.00", so rows with Hon 100 and 250.5 print
    ''' "350.50".
    ''' </summary>
    Private Sum As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label54 As DataDynamics.ActiveReports.Label = Nothing
    ''' <summary>
    ''' Must be set before the report runs, because ReportStart puts it into the query text; it is
    ''' not read anywhere else.
    ''' </summary>
    Public KvittID As Long

    ''' <summary>
    ''' KvittID is still zero after construction, so callers set it after New and before running the
    ''' report.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Kvittering))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtVareNr = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.txtPris = New DataDynamics.ActiveReports.TextBox
        Me.txtAnt = New DataDynamics.ActiveReports.TextBox
        Me.txtOrdreNo = New DataDynamics.ActiveReports.TextBox
        Me.txtBatch = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.C1 = New DataDynamics.ActiveReports.TextBox
        Me.C2 = New DataDynamics.ActiveReports.TextBox
        Me.C3 = New DataDynamics.ActiveReports.TextBox
        Me.C4 = New DataDynamics.ActiveReports.TextBox
        Me.C5 = New DataDynamics.ActiveReports.TextBox
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.Label42 = New DataDynamics.ActiveReports.Label
        Me.txtNo = New DataDynamics.ActiveReports.TextBox
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr2 = New DataDynamics.ActiveReports.TextBox
        Me.txtPost = New DataDynamics.ActiveReports.TextBox
        Me.txtPoststedsnavn = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label44 = New DataDynamics.ActiveReports.Label
        Me.Label45 = New DataDynamics.ActiveReports.Label
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.Label47 = New DataDynamics.ActiveReports.Label
        Me.Label48 = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Label53 = New DataDynamics.ActiveReports.Label
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Sum = New DataDynamics.ActiveReports.TextBox
        Me.Label54 = New DataDynamics.ActiveReports.Label
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOrdreNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtVareNr, Me.txtTekst, Me.txtHon, Me.txtPris, Me.txtAnt, Me.txtOrdreNo, Me.txtBatch})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtVareNr
        '
        Me.txtVareNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVareNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVareNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVareNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtVareNr.DataField = "VareNr"
        Me.txtVareNr.DistinctField = Nothing
        Me.txtVareNr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVareNr.Location = CType(resources.GetObject("txtVareNr.Location"), System.Drawing.PointF)
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.OutputFormat = Nothing
        Me.txtVareNr.Size = New System.Drawing.SizeF(0.6895834!, 0.1965278!)
        Me.txtVareNr.Text = "VareNr"
        '
        'txtTekst
        '
        Me.txtTekst.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTekst.DataField = "Tekst"
        Me.txtTekst.DistinctField = Nothing
        Me.txtTekst.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTekst.Location = CType(resources.GetObject("txtTekst.Location"), System.Drawing.PointF)
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.OutputFormat = Nothing
        Me.txtTekst.Size = New System.Drawing.SizeF(2.755556!, 0.1965278!)
        Me.txtTekst.Text = "Tekst"
        '
        'txtHon
        '
        Me.txtHon.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.DataField = "Hon"
        Me.txtHon.DistinctField = Nothing
        Me.txtHon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"), System.Drawing.PointF)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = "#,##0.00"
        Me.txtHon.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)
        Me.txtHon.Text = "Hon"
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
        Me.txtPris.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPris.Location = CType(resources.GetObject("txtPris.Location"), System.Drawing.PointF)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.OutputFormat = "#,##0.00"
        Me.txtPris.Size = New System.Drawing.SizeF(0.8854167!, 0.1965278!)
        Me.txtPris.Text = "Pris"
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
        Me.txtAnt.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnt.Location = CType(resources.GetObject("txtAnt.Location"), System.Drawing.PointF)
        Me.txtAnt.Name = "txtAnt"
        Me.txtAnt.OutputFormat = "0.00"
        Me.txtAnt.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.txtAnt.Text = "Ant"
        '
        'txtOrdreNo
        '
        Me.txtOrdreNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOrdreNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOrdreNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOrdreNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOrdreNo.DataField = "JobbNr"
        Me.txtOrdreNo.DistinctField = Nothing
        Me.txtOrdreNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrdreNo.Location = CType(resources.GetObject("txtOrdreNo.Location"), System.Drawing.PointF)
        Me.txtOrdreNo.Name = "txtOrdreNo"
        Me.txtOrdreNo.OutputFormat = "0"
        Me.txtOrdreNo.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.txtOrdreNo.Text = "JobbNo"
        '
        'txtBatch
        '
        Me.txtBatch.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.DataField = "Batch"
        Me.txtBatch.DistinctField = Nothing
        Me.txtBatch.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatch.Location = CType(resources.GetObject("txtBatch.Location"), System.Drawing.PointF)
        Me.txtBatch.Name = "txtBatch"
        Me.txtBatch.OutputFormat = Nothing
        Me.txtBatch.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.txtBatch.Text = "Batch"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.Label41, Me.Label42, Me.txtNo, Me.txtDato, Me.txtFirma, Me.txtAdr1, Me.txtAdr2, Me.txtPost, Me.txtPoststedsnavn})
        Me.PageHeader.Height = 2.551389!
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
        Me.Label1.Text = "Kvittering"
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
        'txtNo
        '
        Me.txtNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.DataField = "KvittID"
        Me.txtNo.DistinctField = Nothing
        Me.txtNo.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNo.Location = CType(resources.GetObject("txtNo.Location"), System.Drawing.PointF)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.OutputFormat = Nothing
        Me.txtNo.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtNo.Text = "Nr"
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.DataField = "Dato"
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
        'PageFooter
        '
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label44, Me.Label45, Me.Label46, Me.Label47, Me.Label48, Me.Label49, Me.Line1, Me.Label53})
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label44
        '
        Me.Label44.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label44.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label44.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label44.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label44.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.HyperLink = Nothing
        Me.Label44.Location = CType(resources.GetObject("Label44.Location"), System.Drawing.PointF)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.Label44.Text = "Jobb nr."
        '
        'Label45
        '
        Me.Label45.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label45.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label45.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label45.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label45.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.HyperLink = Nothing
        Me.Label45.Location = CType(resources.GetObject("Label45.Location"), System.Drawing.PointF)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.SizeF(0.6895834!, 0.1965278!)
        Me.Label45.Text = "Vare nr."
        '
        'Label46
        '
        Me.Label46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label46.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label46.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label46.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label46.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.HyperLink = Nothing
        Me.Label46.Location = CType(resources.GetObject("Label46.Location"), System.Drawing.PointF)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.SizeF(2.755556!, 0.1965278!)
        Me.Label46.Text = "Spesifisert tekst"
        '
        'Label47
        '
        Me.Label47.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label47.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label47.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label47.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label47.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label47.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.HyperLink = Nothing
        Me.Label47.Location = CType(resources.GetObject("Label47.Location"), System.Drawing.PointF)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.Label47.Text = "Ant."
        '
        'Label48
        '
        Me.Label48.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label48.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label48.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.HyperLink = Nothing
        Me.Label48.Location = CType(resources.GetObject("Label48.Location"), System.Drawing.PointF)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.SizeF(0.8854167!, 0.1965278!)
        Me.Label48.Text = "Pris"
        '
        'Label49
        '
        Me.Label49.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label49.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.HyperLink = Nothing
        Me.Label49.Location = CType(resources.GetObject("Label49.Location"), System.Drawing.PointF)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)
        Me.Label49.Text = "Sum"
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
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.1965278!
        Me.Line1.Y2 = 0.1965278!
        '
        'Label53
        '
        Me.Label53.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label53.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.HyperLink = Nothing
        Me.Label53.Location = CType(resources.GetObject("Label53.Location"), System.Drawing.PointF)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.Label53.Text = "Batchnr"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.Sum, Me.Label54})
        Me.GroupFooter1.Height = 0.3125!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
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
        Me.Line2.X2 = 6.988194!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'Sum
        '
        Me.Sum.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Sum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sum.DataField = "Hon"
        Me.Sum.DistinctField = Nothing
        Me.Sum.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Sum.Location = CType(resources.GetObject("Sum.Location"), System.Drawing.PointF)
        Me.Sum.Name = "Sum"
        Me.Sum.OutputFormat = "#,##0.00"
        Me.Sum.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.Sum.SummaryGroup = "GroupHeader1"
        Me.Sum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group
        Me.Sum.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.Sum.Text = Nothing
        '
        'Label54
        '
        Me.Label54.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label54.HyperLink = Nothing
        Me.Label54.Location = CType(resources.GetObject("Label54.Location"), System.Drawing.PointF)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.SizeF(3.050694!, 0.1965278!)
        Me.Label54.Text = "Arbeidet er utført i samsvar med lov om medisinsk utstyr."
        '
        'rpt_Kvittering
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "", 30)
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOrdreNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label47, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label48, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label53, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label54, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Builds the lab's letterhead from Firm and binds the data for the receipt chosen by KvittID.
    ''' </summary>
    Private Sub rpt_Kvittering_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' ReportStart builds this local source and assigns it at the end; it does not use the
        ' public ds field.
        Dim rptDS As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        ' Prn.SettPrinter2 is called first with this report and "rptStandard", before any text or
        ' data is set.
        Prn.SettPrinter2(Me, "rptStandard", False)
        With Me
            .C1.Text = BStr(Firm.Navn)
            .C2.Text = BStr(Firm.Adr1)
            .C3.Text = BStr(Firm.Adr2)
            ' The postcode and the name that FinnPostSted returns for it are joined with one
            ' space, so postcode 0150 gives "0150" followed by that name.
            .C4.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)

            ' The report reads its rows through ConStr, the same connection string the rest of the
            ' program uses.
            rptDS.ConnectionString = ConStr
            ' The HAVING tests plain columns, so it filters rows as a WHERE would: only rows for
            ' this receipt with Hon above zero are kept, and a null Hon is dropped too. Journal.ID
            ' is in the GROUP BY, so each journal row stays its own line.
            rptDS.SQL = "SELECT Journal.ID AS JournalID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, " & _
                "Journal.VareNr, Journal.Batch, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Journal.JobbNr, Journal.KvittID, Journal.Dato " & _
                "FROM (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) LEFT JOIN Journal ON Kontakt.ID = Journal.KID " & _
                "GROUP BY Journal.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, " & _
                "Journal.VareNr, Journal.Batch, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Journal.JobbNr, Journal.KvittID, Journal.Dato " & _
                "Having (((Journal.Hon) > 0) And ((Journal.KvittID) = " & KvittID & ")) " & _
                "ORDER BY Journal.JobbNr;"
            ' Replaces the empty placeholder source set in InitializeComponent; the Sum total in
            ' the group footer adds up Hon over these rows only.
            DataSource = rptDS
        End With
    End Sub
End Class
