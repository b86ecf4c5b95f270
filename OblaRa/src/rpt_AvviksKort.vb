''' <summary>
''' Builds a printable deviation card for one order, with a page header, one detail section per
''' deviation and a footer on every page. ReportStart runs first. It uses TSkjemaID to read the
''' order row into the header fields, then points the shared rs at that order's Avvik rows.
''' Detail_Format then reads rs one row per pass and asks the layout engine to lay the section out
''' again while rows remain. PageFooter_Format refills the firm name and page number for each page.
''' </summary>
Public Class rpt_AvviksKort
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' WithEvents lets the Format and ReportStart handlers below attach through their Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' txtKunde, txtRef, txtDato and txtJobbNr are set only in ReportStart, from the TSkjema row
    ''' and the clock.
    ''' </summary>
    Private txtKunde As DataDynamics.ActiveReports.TextBox
    Private txtRef As DataDynamics.ActiveReports.TextBox
    Private Label7 As DataDynamics.ActiveReports.Label
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtJobbNr As DataDynamics.ActiveReports.TextBox
    Private Label8 As DataDynamics.ActiveReports.Label
    Private Label9 As DataDynamics.ActiveReports.Label
    Private Label10 As DataDynamics.ActiveReports.Label
    Private txtArbeid As DataDynamics.ActiveReports.TextBox
    Private txtArbStasjon As DataDynamics.ActiveReports.TextBox
    Private txtArbDok As DataDynamics.ActiveReports.TextBox
    Private Label11 As DataDynamics.ActiveReports.Label
    Private Label12 As DataDynamics.ActiveReports.Label
    Private Label13 As DataDynamics.ActiveReports.Label
    Private txtStatus As DataDynamics.ActiveReports.TextBox
    Private txtBesluttet As DataDynamics.ActiveReports.TextBox
    Private txtTiltak As DataDynamics.ActiveReports.TextBox
    Private Label14 As DataDynamics.ActiveReports.Label
    Private Label15 As DataDynamics.ActiveReports.Label
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtAvvikBesk As DataDynamics.ActiveReports.TextBox
    Private txtTiltakBesk As DataDynamics.ActiveReports.TextBox
    Private Line4 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' SideNr and Firma are rewritten in every page footer.
    ''' </summary>
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' Holds the order's TSkjema row first, then that order's Avvik rows.
    ''' </summary>
    Dim rs As ADODB.Recordset
    ''' <summary>
    ''' Must be set before the report runs; both queries are built from it.
    ''' </summary>
    Public TSkjemaID As Long

    ''' <summary>
    ''' InitializeComponent builds the whole layout, reading each control's position from the
    ''' class's resource file.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_AvviksKort))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.txtArbeid = New DataDynamics.ActiveReports.TextBox
        Me.txtArbStasjon = New DataDynamics.ActiveReports.TextBox
        Me.txtArbDok = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.txtStatus = New DataDynamics.ActiveReports.TextBox
        Me.txtBesluttet = New DataDynamics.ActiveReports.TextBox
        Me.txtTiltak = New DataDynamics.ActiveReports.TextBox
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.txtAvvikBesk = New DataDynamics.ActiveReports.TextBox
        Me.txtTiltakBesk = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader()
        Me.Label1 = New DataDynamics.ActiveReports.Label()
        Me.Line1 = New DataDynamics.ActiveReports.Line()
        Me.Label2 = New DataDynamics.ActiveReports.Label()
        Me.Label3 = New DataDynamics.ActiveReports.Label()
        Me.Label4 = New DataDynamics.ActiveReports.Label()
        Me.txtKunde = New DataDynamics.ActiveReports.TextBox()
        Me.txtRef = New DataDynamics.ActiveReports.TextBox()
        Me.Label7 = New DataDynamics.ActiveReports.Label()
        Me.txtDato = New DataDynamics.ActiveReports.TextBox()
        Me.Line2 = New DataDynamics.ActiveReports.Line()
        Me.txtJobbNr = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter()
        Me.Line4 = New DataDynamics.ActiveReports.Line()
        Me.SideNr = New DataDynamics.ActiveReports.TextBox()
        Me.Firma = New DataDynamics.ActiveReports.TextBox()
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader()
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbStasjon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbDok, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBesluttet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvvikBesk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTiltakBesk, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtRef, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label8, Me.Label9, Me.Label10, Me.txtArbeid, Me.txtArbStasjon, Me.txtArbDok, Me.Label11, Me.Label12, Me.Label13, Me.txtStatus, Me.txtBesluttet, Me.txtTiltak, Me.Label14, Me.Label15, Me.Line3, Me.txtAvvikBesk, Me.txtTiltakBesk})
        Me.Detail.Height = 2.604167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'Label8
        '
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label8.Text = "Arbeid"
        '
        'Label9
        '
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.8861111!, 0.1972222!)
        Me.Label9.Text = "Arb. stasjon"
        '
        'Label10
        '
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label10.Text = "Arb. dok."
        '
        'txtArbeid
        '
        Me.txtArbeid.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.DistinctField = Nothing
        Me.txtArbeid.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtArbeid.Location = CType(resources.GetObject("txtArbeid.Location"), System.Drawing.PointF)
        Me.txtArbeid.Name = "txtArbeid"
        Me.txtArbeid.OutputFormat = Nothing
        Me.txtArbeid.Size = New System.Drawing.SizeF(3.444444!, 0.1965278!)
        Me.txtArbeid.Text = Nothing
        '
        'txtArbStasjon
        '
        Me.txtArbStasjon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbStasjon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbStasjon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbStasjon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbStasjon.DistinctField = Nothing
        Me.txtArbStasjon.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtArbStasjon.Location = CType(resources.GetObject("txtArbStasjon.Location"), System.Drawing.PointF)
        Me.txtArbStasjon.Name = "txtArbStasjon"
        Me.txtArbStasjon.OutputFormat = Nothing
        Me.txtArbStasjon.Size = New System.Drawing.SizeF(3.444444!, 0.1972222!)
        Me.txtArbStasjon.Text = Nothing
        '
        'txtArbDok
        '
        Me.txtArbDok.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbDok.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbDok.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbDok.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbDok.DistinctField = Nothing
        Me.txtArbDok.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtArbDok.Location = CType(resources.GetObject("txtArbDok.Location"), System.Drawing.PointF)
        Me.txtArbDok.Name = "txtArbDok"
        Me.txtArbDok.OutputFormat = Nothing
        Me.txtArbDok.Size = New System.Drawing.SizeF(3.444444!, 0.1965278!)
        Me.txtArbDok.Text = Nothing
        '
        'Label11
        '
        Me.Label11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.Label11.Text = "Status"
        '
        'Label12
        '
        Me.Label12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label12.Text = "Besluttet av"
        '
        'Label13
        '
        Me.Label13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.Label13.Text = "Tiltak av"
        '
        'txtStatus
        '
        Me.txtStatus.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtStatus.DistinctField = Nothing
        Me.txtStatus.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtStatus.Location = CType(resources.GetObject("txtStatus.Location"), System.Drawing.PointF)
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.OutputFormat = Nothing
        Me.txtStatus.Size = New System.Drawing.SizeF(3.444444!, 0.1972222!)
        Me.txtStatus.Text = Nothing
        '
        'txtBesluttet
        '
        Me.txtBesluttet.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.DistinctField = Nothing
        Me.txtBesluttet.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtBesluttet.Location = CType(resources.GetObject("txtBesluttet.Location"), System.Drawing.PointF)
        Me.txtBesluttet.Name = "txtBesluttet"
        Me.txtBesluttet.OutputFormat = Nothing
        Me.txtBesluttet.Size = New System.Drawing.SizeF(3.444444!, 0.1965278!)
        Me.txtBesluttet.Text = Nothing
        '
        'txtTiltak
        '
        Me.txtTiltak.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.DistinctField = Nothing
        Me.txtTiltak.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTiltak.Location = CType(resources.GetObject("txtTiltak.Location"), System.Drawing.PointF)
        Me.txtTiltak.Name = "txtTiltak"
        Me.txtTiltak.OutputFormat = Nothing
        Me.txtTiltak.Size = New System.Drawing.SizeF(3.444444!, 0.1972222!)
        Me.txtTiltak.Text = Nothing
        '
        'Label14
        '
        Me.Label14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(1.96875!, 0.1965278!)
        Me.Label14.Text = "Avviksbeskrivelse"
        '
        'Label15
        '
        Me.Label15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(1.771528!, 0.1965278!)
        Me.Label15.Text = "Tiltaksbeskrivelse"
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
        Me.Line3.X2 = 6.988194!
        Me.Line3.Y1 = 2.559028!
        Me.Line3.Y2 = 2.559028!
        '
        'txtAvvikBesk
        '
        Me.txtAvvikBesk.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvikBesk.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvikBesk.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvikBesk.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvikBesk.DistinctField = Nothing
        Me.txtAvvikBesk.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtAvvikBesk.Location = CType(resources.GetObject("txtAvvikBesk.Location"), System.Drawing.PointF)
        Me.txtAvvikBesk.Name = "txtAvvikBesk"
        Me.txtAvvikBesk.OutputFormat = Nothing
        Me.txtAvvikBesk.Size = New System.Drawing.SizeF(6.889583!, 0.1972222!)
        Me.txtAvvikBesk.Text = Nothing
        '
        'txtTiltakBesk
        '
        Me.txtTiltakBesk.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltakBesk.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltakBesk.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltakBesk.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltakBesk.DistinctField = Nothing
        Me.txtTiltakBesk.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTiltakBesk.Location = CType(resources.GetObject("txtTiltakBesk.Location"), System.Drawing.PointF)
        Me.txtTiltakBesk.Name = "txtTiltakBesk"
        Me.txtTiltakBesk.OutputFormat = Nothing
        Me.txtTiltakBesk.Size = New System.Drawing.SizeF(6.889583!, 0.1965278!)
        Me.txtTiltakBesk.Text = Nothing
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Line1, Me.Label2, Me.Label3, Me.Label4, Me.txtKunde, Me.txtRef, Me.Label7, Me.txtDato, Me.Line2, Me.txtJobbNr})
        Me.PageHeader.Height = 1.145833!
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
        Me.Label1.Size = New System.Drawing.SizeF(2.75625!, 0.2951389!)
        Me.Label1.Text = "Avvikskort"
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
        Me.Line1.Y1 = 0.39375!
        Me.Line1.Y2 = 0.39375!
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label2.Text = "Ordre nr."
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label3.Text = "Tannlege"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label4.Text = "Referanse"
        '
        'txtKunde
        '
        Me.txtKunde.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.DistinctField = Nothing
        Me.txtKunde.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKunde.Location = CType(resources.GetObject("txtKunde.Location"), System.Drawing.PointF)
        Me.txtKunde.Name = "txtKunde"
        Me.txtKunde.OutputFormat = Nothing
        Me.txtKunde.Size = New System.Drawing.SizeF(3.445139!, 0.1965278!)
        Me.txtKunde.Text = Nothing
        '
        'txtRef
        '
        Me.txtRef.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRef.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRef.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRef.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRef.DistinctField = Nothing
        Me.txtRef.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRef.Location = CType(resources.GetObject("txtRef.Location"), System.Drawing.PointF)
        Me.txtRef.Name = "txtRef"
        Me.txtRef.OutputFormat = Nothing
        Me.txtRef.Size = New System.Drawing.SizeF(3.445139!, 0.1965278!)
        Me.txtRef.Text = Nothing
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label7.Text = "Dato"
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
        Me.txtDato.Size = New System.Drawing.SizeF(1.082639!, 0.1965278!)
        Me.txtDato.Text = Nothing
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
        Me.Line2.Y1 = 1.082639!
        Me.Line2.Y2 = 1.082639!
        '
        'txtJobbNr
        '
        Me.txtJobbNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbNr.DistinctField = Nothing
        Me.txtJobbNr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJobbNr.Location = CType(resources.GetObject("txtJobbNr.Location"), System.Drawing.PointF)
        Me.txtJobbNr.Name = "txtJobbNr"
        Me.txtJobbNr.OutputFormat = Nothing
        Me.txtJobbNr.Size = New System.Drawing.SizeF(1.125!, 0.1875!)
        Me.txtJobbNr.Text = Nothing
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line4, Me.SideNr, Me.Firma})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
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
        Me.Line4.X2 = 6.988194!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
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
        Me.SideNr.Size = New System.Drawing.SizeF(1.870139!, 0.1965278!)
        Me.SideNr.Text = Nothing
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
        Me.Firma.Size = New System.Drawing.SizeF(3.149306!, 0.1965278!)
        Me.Firma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.0!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_AvviksKort
        '
        Me.PageSettings.Margins.Bottom = 0.5!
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
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbStasjon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbDok, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtStatus, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBesluttet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvvikBesk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTiltakBesk, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtRef, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Runs for every page, so the number is the current page.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' This replaces the design-time text "Field1" on every page.
        Firma.Text = Firm.Navn
        ' On the third page this gives "Side 3".
        SideNr.Text = "Side " & PageNumber
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Prints one Avvik row per detail section, then advances; the EOF check keeps MoveNext
        ' from running past the last row, which ADO rejects with an error. The section repeats
        ' while rows are left.
        If rs IsNot Nothing AndAlso rs.EOF = False Then
            ' Each person ID goes through BNum before Wkr.NavnAvID, so the lookup receives the
            ' converted value rather than the raw field.
            txtBesluttet.Text = Wkr.NavnAvID(BNum(rs.Fields("BesluttetID").Value))
            txtTiltak.Text = Wkr.NavnAvID(BNum(rs.Fields("UtfortID").Value))
            txtAvvikBesk.Text = BStr(rs.Fields("Besk").Value)
            txtTiltakBesk.Text = BStr(rs.Fields("TiltakBesk").Value)
            rs.MoveNext()
            ' With three Avvik rows, EOF is still false after rows one and two, so the section is
            ' requested twice more. After row three EOF is true and nothing more is requested,
            ' giving three sections.
            If Not rs.EOF Then Me.LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection
            ' This lets pending window messages be processed between rows.
            Application.DoEvents()
        End If
    End Sub

    ''' <summary>
    ''' Header fields are filled from the first recordset before rs is reassigned, so reassigning
    ''' earlier would leave the header empty.
    ''' </summary>
    Private Sub rpt_AvviksKort_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Any failure shows the error number and description and skips the remaining steps, so the
        ' detail recordset may never be opened.
        On Error GoTo Feil
        ' If printer setup raises, control jumps to Feil and no recordset is opened.
        Prn.SettPrinter2(Me, "rptStandard")
        rs = New ADODB.Recordset
        ' TSkjemaID is a Long, so the query text holds a plain integer. Left at its default, it
        ' asks for ID=0.
        rs.Open("Select * From TSkjema Where ID=" & TSkjemaID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no matching row the header text boxes stay empty.
        If rs.EOF = False Then
            txtJobbNr.Text = BNum(rs.Fields("Jobbnr").Value)
            ' The customer name comes from a lookup by KID rather than from a column of TSkjema.
            txtKunde.Text = BStr(Kunde.KundeNavnAvID(rs.Fields("KID").Value))
            ' Print date from the clock, not from the record.
            txtDato.Text = dFormat(Now())
            txtRef.Text = BStr(rs.Fields("PasNavn").Value)
        End If

        'Detalj Avvik
        rs.Close()
        ' Closing first releases the order row. Sorting by ID makes the deviations print in ID
        ' order.
        rs = New ADODB.Recordset
        rs.Open("Select * From Avvik Where TSkjemaID=" & TSkjemaID & " Order By ID;", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' This keeps the normal path from falling into the error handler.
        Exit Sub

Feil:
        MsgBox(Err.Number & " " & Err.Description)
        ' Clearing Err stops a later check from seeing this error again.
        Err.Clear()
    End Sub
End Class
