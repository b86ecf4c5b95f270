''' <summary>
''' One-page deviation card. Nothing is filled in at design time; ReportStart sets every text box
''' and check box from one Avvik row and its linked TSkjema row.
''' </summary>
Public Class rpt_Avvikskort2
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' The three sections are added to Sections in the order header, detail, footer at the end of
    ''' InitializeComponent. The header holds only the "Avvikskort" title and a rule, and the footer
    ''' is empty.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Label As DataDynamics.ActiveReports.Label
    Private Line As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' These three boxes act as one choice for the deviation type. They are independent CheckBox
    ''' controls, so nothing links them except ReportStart, which ticks at most one of them from the
    ''' FeilType field.
    ''' </summary>
    Private optIntern As DataDynamics.ActiveReports.CheckBox
    Private optEkstern As DataDynamics.ActiveReports.CheckBox
    Private optKunde As DataDynamics.ActiveReports.CheckBox
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label1 As DataDynamics.ActiveReports.Label
    Private txtNotaNr As DataDynamics.ActiveReports.TextBox
    Private txtArbeid As DataDynamics.ActiveReports.TextBox
    Private Label2 As DataDynamics.ActiveReports.Label
    Private txtTannlege As DataDynamics.ActiveReports.TextBox
    Private Label3 As DataDynamics.ActiveReports.Label
    Private txtPasient As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private Label4 As DataDynamics.ActiveReports.Label
    Private txtBeh As DataDynamics.ActiveReports.TextBox
    Private Label5 As DataDynamics.ActiveReports.Label
    Private txtAvdeling As DataDynamics.ActiveReports.TextBox
    Private Label6 As DataDynamics.ActiveReports.Label
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private Label7 As DataDynamics.ActiveReports.Label
    Private txtAvvik As DataDynamics.ActiveReports.TextBox
    Private Label8 As DataDynamics.ActiveReports.Label
    Private txtAarsak As DataDynamics.ActiveReports.TextBox
    Private Label9 As DataDynamics.ActiveReports.Label
    Private txtTiltak As DataDynamics.ActiveReports.TextBox
    Private Line3 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Unlike the type and "informed" boxes, these three are independent. Each is driven by its own
    ''' Avvik column, so any combination of them can be ticked.
    ''' </summary>
    Private chkGodkjent As DataDynamics.ActiveReports.CheckBox
    Private chkReparasjon As DataDynamics.ActiveReports.CheckBox
    Private chkVrakes As DataDynamics.ActiveReports.CheckBox
    Private Label10 As DataDynamics.ActiveReports.Label
    Private txtBesluttet As DataDynamics.ActiveReports.TextBox
    Private Label11 As DataDynamics.ActiveReports.Label
    Private txtGodkjent As DataDynamics.ActiveReports.TextBox
    Private Label12 As DataDynamics.ActiveReports.Label
    Private txtTidsfrist As DataDynamics.ActiveReports.TextBox
    Private Line4 As DataDynamics.ActiveReports.Line
    Private Line5 As DataDynamics.ActiveReports.Line
    Private Label13 As DataDynamics.ActiveReports.Label
    Private txtTimer As DataDynamics.ActiveReports.TextBox
    Private Label14 As DataDynamics.ActiveReports.Label
    Private txtHon As DataDynamics.ActiveReports.TextBox
    Private Label15 As DataDynamics.ActiveReports.Label
    Private Line6 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Another three-way choice, filled from the Informert field in the same way FeilType fills
    ''' optIntern, optEkstern and optKunde.
    ''' </summary>
    Private optSkriftlig As DataDynamics.ActiveReports.CheckBox
    Private optMuntlig As DataDynamics.ActiveReports.CheckBox
    Private optNei As DataDynamics.ActiveReports.CheckBox
    Private Label16 As DataDynamics.ActiveReports.Label
    Private Line7 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' ID selects the Avvik row and NotaID the TSkjema row. ReportStart reads both, so set them
    ''' before the report runs.
    ''' </summary>
    Public ID As Long
    Public NotaID As Long

    ''' <summary>
    ''' InitializeComponent only builds the layout and leaves every data box empty. The values
    ''' arrive later, when the ReportStart handler runs.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        Me.InitializeComponent()
    End Sub

    'ActiveReports 6 - This method is required for design-time support

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Avvikskort2))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.optIntern = New DataDynamics.ActiveReports.CheckBox
        Me.optEkstern = New DataDynamics.ActiveReports.CheckBox
        Me.optKunde = New DataDynamics.ActiveReports.CheckBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtNotaNr = New DataDynamics.ActiveReports.TextBox
        Me.txtArbeid = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtTannlege = New DataDynamics.ActiveReports.TextBox
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.txtPasient = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.txtBeh = New DataDynamics.ActiveReports.TextBox
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.txtAvdeling = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.txtAvvik = New DataDynamics.ActiveReports.TextBox
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.txtAarsak = New DataDynamics.ActiveReports.TextBox
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.txtTiltak = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.chkGodkjent = New DataDynamics.ActiveReports.CheckBox
        Me.chkReparasjon = New DataDynamics.ActiveReports.CheckBox
        Me.chkVrakes = New DataDynamics.ActiveReports.CheckBox
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.txtBesluttet = New DataDynamics.ActiveReports.TextBox
        Me.Label11 = New DataDynamics.ActiveReports.Label
        Me.txtGodkjent = New DataDynamics.ActiveReports.TextBox
        Me.Label12 = New DataDynamics.ActiveReports.Label
        Me.txtTidsfrist = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Label13 = New DataDynamics.ActiveReports.Label
        Me.txtTimer = New DataDynamics.ActiveReports.TextBox
        Me.Label14 = New DataDynamics.ActiveReports.Label
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.Label15 = New DataDynamics.ActiveReports.Label
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.optSkriftlig = New DataDynamics.ActiveReports.CheckBox
        Me.optMuntlig = New DataDynamics.ActiveReports.CheckBox
        Me.optNei = New DataDynamics.ActiveReports.CheckBox
        Me.Label16 = New DataDynamics.ActiveReports.Label
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        CType(Me.optIntern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optEkstern, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNotaNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTannlege, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasient, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBeh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvdeling, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvvik, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAarsak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkGodkjent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkReparasjon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chkVrakes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBesluttet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGodkjent, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTidsfrist, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optSkriftlig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optMuntlig, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.optNei, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.optIntern, Me.optEkstern, Me.optKunde, Me.Line1, Me.Label1, Me.txtNotaNr, Me.txtArbeid, Me.Label2, Me.txtTannlege, Me.Label3, Me.txtPasient, Me.Line2, Me.Label4, Me.txtBeh, Me.Label5, Me.txtAvdeling, Me.Label6, Me.txtDato, Me.Label7, Me.txtAvvik, Me.Label8, Me.txtAarsak, Me.Label9, Me.txtTiltak, Me.Line3, Me.chkGodkjent, Me.chkReparasjon, Me.chkVrakes, Me.Label10, Me.txtBesluttet, Me.Label11, Me.txtGodkjent, Me.Label12, Me.txtTidsfrist, Me.Line4, Me.Line5, Me.Label13, Me.txtTimer, Me.Label14, Me.txtHon, Me.Label15, Me.Line6, Me.optSkriftlig, Me.optMuntlig, Me.optNei, Me.Label16, Me.Line7})
        Me.Detail.Height = 3.6875!
        Me.Detail.Name = "Detail"
        '
        'optIntern
        '
        Me.optIntern.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optIntern.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optIntern.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optIntern.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optIntern.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optIntern.Location = CType(resources.GetObject("optIntern.Location"), System.Drawing.PointF)
        Me.optIntern.Name = "optIntern"
        Me.optIntern.Size = New System.Drawing.SizeF(0.75!, 0.1875!)
        Me.optIntern.Text = "Internfeil"
        '
        'optEkstern
        '
        Me.optEkstern.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optEkstern.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optEkstern.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optEkstern.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optEkstern.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optEkstern.Location = CType(resources.GetObject("optEkstern.Location"), System.Drawing.PointF)
        Me.optEkstern.Name = "optEkstern"
        Me.optEkstern.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.optEkstern.Text = "Eksternfeil"
        '
        'optKunde
        '
        Me.optKunde.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optKunde.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optKunde.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optKunde.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optKunde.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optKunde.Location = CType(resources.GetObject("optKunde.Location"), System.Drawing.PointF)
        Me.optKunde.Name = "optKunde"
        Me.optKunde.Size = New System.Drawing.SizeF(1.1875!, 0.1875!)
        Me.optKunde.Text = "Kundeklage"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 6.3125!
        Me.Line1.X2 = 0.0625!
        Me.Line1.Y1 = 0.3125!
        Me.Line1.Y2 = 0.3125!
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.5!, 0.2!)
        Me.Label1.Text = "Nota:"
        '
        'txtNotaNr
        '
        Me.txtNotaNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotaNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotaNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotaNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNotaNr.DistinctField = Nothing
        Me.txtNotaNr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotaNr.Location = CType(resources.GetObject("txtNotaNr.Location"), System.Drawing.PointF)
        Me.txtNotaNr.Name = "txtNotaNr"
        Me.txtNotaNr.OutputFormat = Nothing
        Me.txtNotaNr.Size = New System.Drawing.SizeF(0.5625!, 0.1875!)
        Me.txtNotaNr.Text = Nothing
        '
        'txtArbeid
        '
        Me.txtArbeid.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArbeid.DistinctField = Nothing
        Me.txtArbeid.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtArbeid.Location = CType(resources.GetObject("txtArbeid.Location"), System.Drawing.PointF)
        Me.txtArbeid.Name = "txtArbeid"
        Me.txtArbeid.OutputFormat = Nothing
        Me.txtArbeid.Size = New System.Drawing.SizeF(4.875!, 0.1875!)
        Me.txtArbeid.Text = Nothing
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label2.Text = "Tannlege:"
        '
        'txtTannlege
        '
        Me.txtTannlege.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTannlege.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTannlege.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTannlege.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTannlege.DistinctField = Nothing
        Me.txtTannlege.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTannlege.Location = CType(resources.GetObject("txtTannlege.Location"), System.Drawing.PointF)
        Me.txtTannlege.Name = "txtTannlege"
        Me.txtTannlege.OutputFormat = Nothing
        Me.txtTannlege.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtTannlege.Text = Nothing
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label3.Text = "Pasient:"
        '
        'txtPasient
        '
        Me.txtPasient.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasient.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasient.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasient.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasient.DistinctField = Nothing
        Me.txtPasient.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPasient.Location = CType(resources.GetObject("txtPasient.Location"), System.Drawing.PointF)
        Me.txtPasient.Name = "txtPasient"
        Me.txtPasient.OutputFormat = Nothing
        Me.txtPasient.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.txtPasient.Text = Nothing
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 6.3125!
        Me.Line2.X2 = 0.0625!
        Me.Line2.Y1 = 0.875!
        Me.Line2.Y2 = 0.875!
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label4.Text = "Fyllt ut av:"
        '
        'txtBeh
        '
        Me.txtBeh.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBeh.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBeh.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBeh.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBeh.DistinctField = Nothing
        Me.txtBeh.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBeh.Location = CType(resources.GetObject("txtBeh.Location"), System.Drawing.PointF)
        Me.txtBeh.Name = "txtBeh"
        Me.txtBeh.OutputFormat = Nothing
        Me.txtBeh.Size = New System.Drawing.SizeF(1.625!, 0.1875!)
        Me.txtBeh.Text = Nothing
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label5.Text = "Avdeling:"
        '
        'txtAvdeling
        '
        Me.txtAvdeling.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvdeling.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvdeling.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvdeling.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvdeling.DistinctField = Nothing
        Me.txtAvdeling.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvdeling.Location = CType(resources.GetObject("txtAvdeling.Location"), System.Drawing.PointF)
        Me.txtAvdeling.Name = "txtAvdeling"
        Me.txtAvdeling.OutputFormat = Nothing
        Me.txtAvdeling.Size = New System.Drawing.SizeF(1.25!, 0.1875!)
        Me.txtAvdeling.Text = Nothing
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label6.Text = "Dato:"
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
        Me.txtDato.Size = New System.Drawing.SizeF(1.0!, 0.1875!)
        Me.txtDato.Text = Nothing
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label7.Text = "Avvik:"
        '
        'txtAvvik
        '
        Me.txtAvvik.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvik.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvik.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvik.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvvik.DistinctField = Nothing
        Me.txtAvvik.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAvvik.Location = CType(resources.GetObject("txtAvvik.Location"), System.Drawing.PointF)
        Me.txtAvvik.Name = "txtAvvik"
        Me.txtAvvik.OutputFormat = Nothing
        Me.txtAvvik.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
        Me.txtAvvik.Text = Nothing
        '
        'Label8
        '
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label8.Text = "Årsak:"
        '
        'txtAarsak
        '
        Me.txtAarsak.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAarsak.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAarsak.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAarsak.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAarsak.DistinctField = Nothing
        Me.txtAarsak.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAarsak.Location = CType(resources.GetObject("txtAarsak.Location"), System.Drawing.PointF)
        Me.txtAarsak.Name = "txtAarsak"
        Me.txtAarsak.OutputFormat = Nothing
        Me.txtAarsak.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
        Me.txtAarsak.Text = Nothing
        '
        'Label9
        '
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.6875!, 0.2!)
        Me.Label9.Text = "Tiltak:"
        '
        'txtTiltak
        '
        Me.txtTiltak.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.DistinctField = Nothing
        Me.txtTiltak.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTiltak.Location = CType(resources.GetObject("txtTiltak.Location"), System.Drawing.PointF)
        Me.txtTiltak.Name = "txtTiltak"
        Me.txtTiltak.OutputFormat = Nothing
        Me.txtTiltak.Size = New System.Drawing.SizeF(5.5!, 0.1875!)
        Me.txtTiltak.Text = Nothing
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 6.3125!
        Me.Line3.X2 = 0.0625!
        Me.Line3.Y1 = 2.0625!
        Me.Line3.Y2 = 2.0625!
        '
        'chkGodkjent
        '
        Me.chkGodkjent.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkGodkjent.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkGodkjent.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkGodkjent.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkGodkjent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGodkjent.Location = CType(resources.GetObject("chkGodkjent.Location"), System.Drawing.PointF)
        Me.chkGodkjent.Name = "chkGodkjent"
        Me.chkGodkjent.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.chkGodkjent.Text = "Godkjent med avvikstillatelse"
        '
        'chkReparasjon
        '
        Me.chkReparasjon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkReparasjon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkReparasjon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkReparasjon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkReparasjon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkReparasjon.Location = CType(resources.GetObject("chkReparasjon.Location"), System.Drawing.PointF)
        Me.chkReparasjon.Name = "chkReparasjon"
        Me.chkReparasjon.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.chkReparasjon.Text = "Må repareres/rettes opp"
        '
        'chkVrakes
        '
        Me.chkVrakes.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkVrakes.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkVrakes.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkVrakes.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkVrakes.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVrakes.Location = CType(resources.GetObject("chkVrakes.Location"), System.Drawing.PointF)
        Me.chkVrakes.Name = "chkVrakes"
        Me.chkVrakes.Size = New System.Drawing.SizeF(2.5!, 0.1875!)
        Me.chkVrakes.Text = "Vrakes/må gjøres om igjen"
        '
        'Label10
        '
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.0625!, 0.2!)
        Me.Label10.Text = "Besluttet av:"
        '
        'txtBesluttet
        '
        Me.txtBesluttet.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBesluttet.DistinctField = Nothing
        Me.txtBesluttet.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBesluttet.Location = CType(resources.GetObject("txtBesluttet.Location"), System.Drawing.PointF)
        Me.txtBesluttet.Name = "txtBesluttet"
        Me.txtBesluttet.OutputFormat = Nothing
        Me.txtBesluttet.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtBesluttet.Text = Nothing
        '
        'Label11
        '
        Me.Label11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.HyperLink = Nothing
        Me.Label11.Location = CType(resources.GetObject("Label11.Location"), System.Drawing.PointF)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.SizeF(1.0625!, 0.2!)
        Me.Label11.Text = "Godkjent av:"
        '
        'txtGodkjent
        '
        Me.txtGodkjent.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGodkjent.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGodkjent.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGodkjent.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGodkjent.DistinctField = Nothing
        Me.txtGodkjent.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGodkjent.Location = CType(resources.GetObject("txtGodkjent.Location"), System.Drawing.PointF)
        Me.txtGodkjent.Name = "txtGodkjent"
        Me.txtGodkjent.OutputFormat = Nothing
        Me.txtGodkjent.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtGodkjent.Text = Nothing
        '
        'Label12
        '
        Me.Label12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.HyperLink = Nothing
        Me.Label12.Location = CType(resources.GetObject("Label12.Location"), System.Drawing.PointF)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.SizeF(1.0625!, 0.2!)
        Me.Label12.Text = "Tidsfrist:"
        '
        'txtTidsfrist
        '
        Me.txtTidsfrist.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTidsfrist.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTidsfrist.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTidsfrist.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTidsfrist.DistinctField = Nothing
        Me.txtTidsfrist.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTidsfrist.Location = CType(resources.GetObject("txtTidsfrist.Location"), System.Drawing.PointF)
        Me.txtTidsfrist.Name = "txtTidsfrist"
        Me.txtTidsfrist.OutputFormat = Nothing
        Me.txtTidsfrist.Size = New System.Drawing.SizeF(2.1875!, 0.1875!)
        Me.txtTidsfrist.Text = Nothing
        '
        'Line4
        '
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 6.3125!
        Me.Line4.X2 = 0.0625!
        Me.Line4.Y1 = 3.0!
        Me.Line4.Y2 = 3.0!
        '
        'Line5
        '
        Me.Line5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.X1 = 2.625!
        Me.Line5.X2 = 2.625!
        Me.Line5.Y1 = 3.0!
        Me.Line5.Y2 = 2.0625!
        '
        'Label13
        '
        Me.Label13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.HyperLink = Nothing
        Me.Label13.Location = CType(resources.GetObject("Label13.Location"), System.Drawing.PointF)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.SizeF(1.4375!, 0.2!)
        Me.Label13.Text = "Omgjøringskostnader:"
        '
        'txtTimer
        '
        Me.txtTimer.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.DistinctField = Nothing
        Me.txtTimer.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTimer.Location = CType(resources.GetObject("txtTimer.Location"), System.Drawing.PointF)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.OutputFormat = Nothing
        Me.txtTimer.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtTimer.Text = Nothing
        '
        'Label14
        '
        Me.Label14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.HyperLink = Nothing
        Me.Label14.Location = CType(resources.GetObject("Label14.Location"), System.Drawing.PointF)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.SizeF(0.9375!, 0.2!)
        Me.Label14.Text = "( antall timer )"
        '
        'txtHon
        '
        Me.txtHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.DistinctField = Nothing
        Me.txtHon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"), System.Drawing.PointF)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = Nothing
        Me.txtHon.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.txtHon.Text = Nothing
        '
        'Label15
        '
        Me.Label15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.HyperLink = Nothing
        Me.Label15.Location = CType(resources.GetObject("Label15.Location"), System.Drawing.PointF)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.SizeF(0.8125!, 0.2!)
        Me.Label15.Text = "( kroner )"
        '
        'Line6
        '
        Me.Line6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.X1 = 6.3125!
        Me.Line6.X2 = 0.0625!
        Me.Line6.Y1 = 3.3125!
        Me.Line6.Y2 = 3.3125!
        '
        'optSkriftlig
        '
        Me.optSkriftlig.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optSkriftlig.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optSkriftlig.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optSkriftlig.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optSkriftlig.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optSkriftlig.Location = CType(resources.GetObject("optSkriftlig.Location"), System.Drawing.PointF)
        Me.optSkriftlig.Name = "optSkriftlig"
        Me.optSkriftlig.Size = New System.Drawing.SizeF(0.9375!, 0.1875!)
        Me.optSkriftlig.Text = "Ja, skriftlig"
        '
        'optMuntlig
        '
        Me.optMuntlig.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optMuntlig.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optMuntlig.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optMuntlig.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optMuntlig.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optMuntlig.Location = CType(resources.GetObject("optMuntlig.Location"), System.Drawing.PointF)
        Me.optMuntlig.Name = "optMuntlig"
        Me.optMuntlig.Size = New System.Drawing.SizeF(0.875!, 0.1875!)
        Me.optMuntlig.Text = "Ja, muntlig"
        '
        'optNei
        '
        Me.optNei.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optNei.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optNei.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optNei.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.optNei.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.optNei.Location = CType(resources.GetObject("optNei.Location"), System.Drawing.PointF)
        Me.optNei.Name = "optNei"
        Me.optNei.Size = New System.Drawing.SizeF(0.5!, 0.1875!)
        Me.optNei.Text = "Nei"
        '
        'Label16
        '
        Me.Label16.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label16.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.HyperLink = Nothing
        Me.Label16.Location = CType(resources.GetObject("Label16.Location"), System.Drawing.PointF)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.SizeF(1.4375!, 0.2!)
        Me.Label16.Text = "Tannlege er informert:"
        '
        'Line7
        '
        Me.Line7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.X1 = 6.3125!
        Me.Line7.X2 = 0.0625!
        Me.Line7.Y1 = 3.625!
        Me.Line7.Y2 = 3.625!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label, Me.Line})
        Me.PageHeader.Height = 0.3847222!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label
        '
        Me.Label.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(2.0!, 0.25!)
        Me.Label.Text = "Avvikskort"
        '
        'Line
        '
        Me.Line.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.X1 = 6.3125!
        Me.Line.X2 = 0.0625!
        Me.Line.Y1 = 0.3125!
        Me.Line.Y2 = 0.3125!
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_Avvikskort2
        '
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.5902778!
        Me.PageSettings.Margins.Top = 0.60625!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 6.34375!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.optIntern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optEkstern, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optKunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNotaNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTannlege, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasient, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBeh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvdeling, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvvik, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAarsak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkGodkjent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkReparasjon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chkVrakes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBesluttet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGodkjent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTidsfrist, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optSkriftlig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optMuntlig, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.optNei, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Runs once when the report starts, before any section is rendered. That is why ID and NotaID
    ''' must already be set.
    ''' </summary>
    Private Sub rpt_Avvikskort2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Dim Rst As ADODB.Recordset
        Dim Rst2 As ADODB.Recordset

        'Skriver ut sidepapir
        Prn.SettPrinter2(Me, "rptStandard", False)

        Rst = New ADODB.Recordset
        ' Both lookups build their SQL text by appending the Long field, so the query string holds
        ' a plain integer.
        Rst.Open("Select * From Avvik Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' If no Avvik row matches ID, every field stays blank and the card prints empty.
        If Not Rst.EOF Then
            Rst2 = New ADODB.Recordset
            ' The TSkjema lookup happens only inside the Avvik branch. A valid NotaID with an
            ' unmatched ID therefore still prints an empty card.
            Rst2.Open("Select * From TSkjema Where ID=" & NotaID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)


            'Avvikstype
            If Rst.Fields("FeilType").Value = 1 Then
                ' FeilType 1 ticks "Internfeil", 2 ticks "Eksternfeil" and 3 ticks "Kundeklage",
                ' leaving the other two as they were. Any other value clears all three boxes.
                optIntern.Checked = True
            ElseIf Rst.Fields("FeilType").Value = 2 Then
                optEkstern.Checked = True
            ElseIf Rst.Fields("FeilType").Value = 3 Then
                optKunde.Checked = True
            Else
                'Hvis ukjent
                optIntern.Checked = False
                optEkstern.Checked = False
                optKunde.Checked = False
            End If

            ' Order number, work, dentist and patient come from the TSkjema row. Everything below
            ' comes from the Avvik row.
            If Not Rst2.EOF Then
                ' These four boxes stay blank when NotaID matches no TSkjema row, while the Avvik
                ' part below still prints. The dentist name comes from a lookup on KID rather than
                ' a stored text.
                txtNotaNr.Text = BStr(Rst2.Fields("JobbNr").Value)
                txtArbeid.Text = BStr(Rst2.Fields("Arbeid").Value)
                txtTannlege.Text = Kunde.KundeNavnAvID(Rst2.Fields("KID").Value)
                txtPasient.Text = BStr(Rst2.Fields("PasNavn").Value)
            End If
            ' Rst2 is closed before the Avvik fields are read, whether or not it returned a row.
            Rst2.Close()
            ' The person and department are stored as IDs and turned into names through lookup
            ' calls. BesluttetID and GodkjentID further down go through the same NavnAvID call.
            txtBeh.Text = Wkr.NavnAvID(Rst.Fields("WID").Value)
            txtAvdeling.Text = Wkr.AvdNavnAvID(Rst.Fields("AvdelingID").Value)
            ' Dato goes through dFormat, while Tidsfrist further down is shown through BStr only.
            ' The two dates on the card may therefore print in different forms.
            txtDato.Text = dFormat(Rst.Fields("Dato").Value)
            txtAvvik.Text = Ordre.AvvikTypeAvID(Rst.Fields("AvvikID").Value)
            ' A null Aarsak gives an empty string here instead of reaching BStr. Tiltak below
            ' follows the same rule.
            If Not IsDBNull(Rst.Fields("Aarsak").Value) Then
                txtAarsak.Text = BStr(Rst.Fields("Aarsak").Value)
            Else
                txtAarsak.Text = ""
            End If
            If Not IsDBNull(Rst.Fields("Tiltak").Value) Then
                txtTiltak.Text = BStr(Rst.Fields("Tiltak").Value)
            Else
                txtTiltak.Text = ""
            End If

            ' Any nonzero value counts as ticked, so a stored True of -1 and a stored 1 both tick
            ' the box.
            If Rst.Fields("Godkjent").Value <> 0 Then
                chkGodkjent.Checked = True
            Else
                chkGodkjent.Checked = False
            End If
            If Rst.Fields("Reparasjon").Value <> 0 Then
                chkReparasjon.Checked = True
            Else
                chkReparasjon.Checked = False
            End If
            If Rst.Fields("Vrakes").Value <> 0 Then
                chkVrakes.Checked = True
            Else
                chkVrakes.Checked = False
            End If

            ' The "decided by" and "approved by" names resolve their IDs the same way as the
            ' person who filled in the card.
            txtBesluttet.Text = Wkr.NavnAvID(Rst.Fields("BesluttetID").Value)
            txtGodkjent.Text = Wkr.NavnAvID(Rst.Fields("GodkjentID").Value)
            txtTidsfrist.Text = BStr(Rst.Fields("Tidsfrist").Value)

            If Not IsDBNull(Rst.Fields("Timer").Value) Then
                ' The "Standard" format adds a thousands separator and two decimals, so 1234.5
                ' prints as 1,234.50, with separators following the locale.
                txtTimer.Text = Format(Rst.Fields("Timer").Value, "Standard")
            Else
                ' A null value prints as a bare "0" without decimals, so a missing value reads
                ' differently from a stored zero, which prints as 0.00.
                txtTimer.Text = 0
            End If

            ' Hon follows the same rule as Timer. A stored value such as 1500 prints as 1,500.00
            ' with the locale's separators, and a null prints as 0.
            If Not IsDBNull(Rst.Fields("Hon").Value) Then
                txtHon.Text = Format(Rst.Fields("Hon").Value, "Standard")
            Else
                txtHon.Text = 0
            End If

            'Informert
            If Rst.Fields("Informert").Value = 1 Then
                ' Informert 1 ticks "Ja, skriftlig", 2 ticks "Ja, muntlig" and 3 ticks "Nei". Any
                ' other value clears all three boxes.
                optSkriftlig.Checked = True
            ElseIf Rst.Fields("Informert").Value = 2 Then
                optMuntlig.Checked = True
            ElseIf Rst.Fields("Informert").Value = 3 Then
                optNei.Checked = True
            Else
                'Hvis ukjent
                optSkriftlig.Checked = False
                optMuntlig.Checked = False
                optNei.Checked = False
            End If
        End If
        ' Rst is closed on both paths, matched or not. Rst2 exists only inside the branch and is
        ' closed there.
        Rst.Close()

    End Sub

End Class
