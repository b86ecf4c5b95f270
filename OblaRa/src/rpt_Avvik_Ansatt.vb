Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.DataSources
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Landscape report of deviations for one employee or all, with Hon and Timer subtotals in the
''' group footer.
''' </summary>
Public Class rpt_Avvik_Ansatt
    
    Inherits DataDynamics.ActiveReports.ActiveReport

    #Region "ActiveReports Designer generated code"
    ''' <summary>
    ''' The WithEvents section fields let the Handles clauses below attach the PageHeader and
    ''' PageFooter Format handlers. InitializeComponent adds the sections to the report in header,
    ''' group header, detail, group footer, footer order.
    ''' </summary>
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing

    ''' <summary>
    ''' InitializeComponent lays the report out in landscape on 8.27 by 11.69 paper. Usable width is
    ''' 11.69 minus two 0.59 margins, about 10.51, which fits PrintWidth 10.354 and the 10.315-wide
    ''' rule lines.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Avvik_Ansatt))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtJobbNr = New DataDynamics.ActiveReports.TextBox
        Me.txtArbeid = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtTiltak = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.txtTimer = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.TextBox = New DataDynamics.ActiveReports.TextBox
        Me.TextBox1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAnsatt = New DataDynamics.ActiveReports.TextBox
        Me.TextBox2 = New DataDynamics.ActiveReports.TextBox
        Me.txtPeriode = New DataDynamics.ActiveReports.TextBox
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.TextBox3 = New DataDynamics.ActiveReports.TextBox
        Me.TextBox4 = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTimer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAnsatt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtJobbNr, Me.txtArbeid, Me.txtTekst, Me.txtDato, Me.txtTiltak, Me.txtFirma, Me.txtHon, Me.txtTimer})
        Me.Detail.Height = 0.2!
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
        Me.txtJobbNr.Size = New System.Drawing.SizeF(0.7086611!, 0.2!)
        Me.txtJobbNr.Text = "JobbNr"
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
        Me.txtArbeid.Size = New System.Drawing.SizeF(1.968504!, 0.2!)
        Me.txtArbeid.Text = "Arbeid"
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
        Me.txtTekst.Size = New System.Drawing.SizeF(1.574803!, 0.2!)
        Me.txtTekst.Text = "Tekst"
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
        Me.txtDato.OutputFormat = "Short Date"
        Me.txtDato.Size = New System.Drawing.SizeF(0.8661417!, 0.2!)
        Me.txtDato.Text = "Dato"
        '
        'txtTiltak
        '
        Me.txtTiltak.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTiltak.DataField = "Tiltak"
        Me.txtTiltak.DistinctField = Nothing
        Me.txtTiltak.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTiltak.Location = CType(resources.GetObject("txtTiltak.Location"), System.Drawing.PointF)
        Me.txtTiltak.Name = "txtTiltak"
        Me.txtTiltak.OutputFormat = Nothing
        Me.txtTiltak.Size = New System.Drawing.SizeF(1.574803!, 0.2!)
        Me.txtTiltak.Text = "Tiltak"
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
        Me.txtFirma.Size = New System.Drawing.SizeF(1.574803!, 0.2!)
        Me.txtFirma.Text = "Firma"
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
        Me.txtHon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"), System.Drawing.PointF)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = "#,##0.00"
        Me.txtHon.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.txtHon.Text = "Hon"
        '
        'txtTimer
        '
        Me.txtTimer.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTimer.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTimer.DataField = "Timer"
        Me.txtTimer.DistinctField = Nothing
        Me.txtTimer.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTimer.Location = CType(resources.GetObject("txtTimer.Location"), System.Drawing.PointF)
        Me.txtTimer.Name = "txtTimer"
        Me.txtTimer.OutputFormat = "#,##0.00"
        Me.txtTimer.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.txtTimer.Text = "Timer"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox, Me.TextBox1, Me.txtAnsatt, Me.TextBox2, Me.txtPeriode, Me.Line})
        Me.PageHeader.Height = 0.8541667!
        Me.PageHeader.Name = "PageHeader"
        '
        'TextBox
        '
        Me.TextBox.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox.DistinctField = Nothing
        Me.TextBox.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.TextBox.Location = CType(resources.GetObject("TextBox.Location"), System.Drawing.PointF)
        Me.TextBox.Name = "TextBox"
        Me.TextBox.OutputFormat = Nothing
        Me.TextBox.Size = New System.Drawing.SizeF(3.480807!, 0.2524606!)
        Me.TextBox.Text = "Avvik pr. Ansatt"
        '
        'TextBox1
        '
        Me.TextBox1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox1.DistinctField = Nothing
        Me.TextBox1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox1.Location = CType(resources.GetObject("TextBox1.Location"), System.Drawing.PointF)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.OutputFormat = Nothing
        Me.TextBox1.Size = New System.Drawing.SizeF(0.7086611!, 0.1574803!)
        Me.TextBox1.Text = "Ansatt:"
        '
        'txtAnsatt
        '
        Me.txtAnsatt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnsatt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnsatt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnsatt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAnsatt.DistinctField = Nothing
        Me.txtAnsatt.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAnsatt.Location = CType(resources.GetObject("txtAnsatt.Location"), System.Drawing.PointF)
        Me.txtAnsatt.Name = "txtAnsatt"
        Me.txtAnsatt.OutputFormat = Nothing
        Me.txtAnsatt.Size = New System.Drawing.SizeF(2.755905!, 0.1574803!)
        Me.txtAnsatt.Text = Nothing
        '
        'TextBox2
        '
        Me.TextBox2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox2.DistinctField = Nothing
        Me.TextBox2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox2.Location = CType(resources.GetObject("TextBox2.Location"), System.Drawing.PointF)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.OutputFormat = Nothing
        Me.TextBox2.Size = New System.Drawing.SizeF(0.7086611!, 0.1574803!)
        Me.TextBox2.Text = "Periode:"
        '
        'txtPeriode
        '
        Me.txtPeriode.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.DistinctField = Nothing
        Me.txtPeriode.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPeriode.Location = CType(resources.GetObject("txtPeriode.Location"), System.Drawing.PointF)
        Me.txtPeriode.Name = "txtPeriode"
        Me.txtPeriode.OutputFormat = Nothing
        Me.txtPeriode.Size = New System.Drawing.SizeF(2.755905!, 0.1574803!)
        Me.txtPeriode.Text = Nothing
        '
        'Line
        '
        Me.Line.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.X1 = 10.31496!
        Me.Line.X2 = 0.0!
        Me.Line.Y1 = 0.7874014!
        Me.Line.Y2 = 0.7874014!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SideNr, Me.Firma, Me.Line1})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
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
        Me.SideNr.Size = New System.Drawing.SizeF(1.102362!, 0.1574803!)
        Me.SideNr.Text = "TextBox3"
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
        Me.Firma.Size = New System.Drawing.SizeF(3.149606!, 0.1574803!)
        Me.Firma.Text = "TextBox3"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 10.31496!
        Me.Line1.X2 = 0.0!
        Me.Line1.Y1 = 5.866598E-09!
        Me.Line1.Y2 = 5.866598E-09!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label, Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line2})
        Me.GroupHeader1.Height = 0.2708333!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label
        '
        Me.Label.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(0.7086611!, 0.2362205!)
        Me.Label.Text = "Ordrenr."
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
        Me.Label1.Size = New System.Drawing.SizeF(1.968504!, 0.2362205!)
        Me.Label1.Text = "Arbeid"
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
        Me.Label2.Size = New System.Drawing.SizeF(1.574803!, 0.2362205!)
        Me.Label2.Text = "Avvik"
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
        Me.Label3.Size = New System.Drawing.SizeF(0.8661417!, 0.2362205!)
        Me.Label3.Text = "Dato"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(1.574803!, 0.2362205!)
        Me.Label4.Text = "Tiltak"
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
        Me.Label5.Size = New System.Drawing.SizeF(1.574803!, 0.2362205!)
        Me.Label5.Text = "Kunde"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(1.0!, 0.2362205!)
        Me.Label6.Text = "Kroner"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(1.0!, 0.2362205!)
        Me.Label7.Text = "Timer"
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
        Me.Line2.X2 = 10.31496!
        Me.Line2.Y1 = 0.2362205!
        Me.Line2.Y2 = 0.2362205!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.TextBox3, Me.TextBox4, Me.Line3})
        Me.GroupFooter1.Height = 0.25!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'TextBox3
        '
        Me.TextBox3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox3.DataField = "Hon"
        Me.TextBox3.DistinctField = Nothing
        Me.TextBox3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox3.Location = CType(resources.GetObject("TextBox3.Location"), System.Drawing.PointF)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.OutputFormat = "#,##0.00"
        Me.TextBox3.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.TextBox3.SummaryGroup = "GroupHeader1"
        Me.TextBox3.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox3.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox3.Text = Nothing
        '
        'TextBox4
        '
        Me.TextBox4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.TextBox4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.TextBox4.DataField = "Timer"
        Me.TextBox4.DistinctField = Nothing
        Me.TextBox4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.TextBox4.Location = CType(resources.GetObject("TextBox4.Location"), System.Drawing.PointF)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.OutputFormat = "#,##0.00"
        Me.TextBox4.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.TextBox4.SummaryGroup = "GroupHeader1"
        Me.TextBox4.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.TextBox4.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.TextBox4.Text = Nothing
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
        Me.Line3.X2 = 10.31496!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'rpt_Avvik_Ansatt
        '
        Me.PageSettings.Margins.Bottom = 0.5902778!
        Me.PageSettings.Margins.Left = 0.5902778!
        Me.PageSettings.Margins.Right = 0.5902778!
        Me.PageSettings.Margins.Top = 0.5902778!
        Me.PageSettings.Orientation = DataDynamics.ActiveReports.Document.PageOrientation.Landscape
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 10.35433!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtJobbNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtArbeid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTiltak, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTimer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAnsatt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TextBox4, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region

    Public ds As OleDBDataSource = Nothing
    Private TextBox As DataDynamics.ActiveReports.TextBox = Nothing
    Private TextBox1 As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' txtAnsatt and txtPeriode start with no text and are filled on every page by
    ''' PageHeader_Format.
    ''' </summary>
    Private txtAnsatt As DataDynamics.ActiveReports.TextBox = Nothing
    Private TextBox2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtPeriode As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line As DataDynamics.ActiveReports.Line = Nothing
    Private Label As DataDynamics.ActiveReports.Label = Nothing
    Private Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private Label2 As DataDynamics.ActiveReports.Label = Nothing
    Private Label3 As DataDynamics.ActiveReports.Label = Nothing
    Private Label4 As DataDynamics.ActiveReports.Label = Nothing
    Private Label5 As DataDynamics.ActiveReports.Label = Nothing
    Private Label6 As DataDynamics.ActiveReports.Label = Nothing
    Private Label7 As DataDynamics.ActiveReports.Label = Nothing
    Private Line2 As DataDynamics.ActiveReports.Line = Nothing
    Private txtJobbNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtArbeid As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtTekst As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' txtDato prints the Dato field with the Short Date format, so the layout follows the current
    ''' culture.
    ''' </summary>
    Private txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtTiltak As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtFirma As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' txtHon and txtTimer use "#,##0.00", so a value of 1234.5 prints as 1,234.50 in an en-US
    ''' culture.
    ''' </summary>
    Private txtHon As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtTimer As DataDynamics.ActiveReports.TextBox = Nothing
    ''' <summary>
    ''' TextBox3 and TextBox4 sit in GroupFooter1 and subtotal the Hon and Timer fields, with
    ''' GroupHeader1 as their summary group.
    ''' </summary>
    Private TextBox3 As DataDynamics.ActiveReports.TextBox = Nothing
    Private TextBox4 As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line3 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' SideNr and Firma carry the designer text "TextBox3" until PageFooter_Format overwrites both
    ''' on each page.
    ''' </summary>
    Private SideNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private Firma As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line1 As DataDynamics.ActiveReports.Line = Nothing
    ''' <summary>
    ''' Set WID, Fra and Til before the report runs. ReportStart builds the query from them and
    ''' PageHeader prints them. WID 0 selects every employee.
    ''' </summary>
    Public WID As Long
    Public Fra As Date
    Public Til As Date

    ''' <summary>
    ''' This runs each time the footer is formatted, once per page, and fills both footer boxes.
    ''' </summary>
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        ' PageNumber counts pages rendered so far, so the third page reads "Side 3".
        SideNr.Text = "Side " & PageNumber
    End Sub

    ''' <summary>
    ''' ReportStart runs before any rows are read, so WID, Fra and Til must already be set when the
    ''' report is run.
    ''' </summary>
    Private Sub rpt_Avvik_Ansatt_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ds As New OleDBDataSource
        ' This call sits outside the Try, so an exception here is not shown by the message box and
        ' leaves the handler.
        Prn.SettPrinter2(Me, "rptStandard", False)

        Try
            ds.ConnectionString = ConStr

            ' WID 0 means all employees, but only deviations with Avvik.WID above 0 are listed.
            ' Rows with no employee are left out.
            If WID = 0 Then
                ' Both queries select the same nine columns, and only the WHERE clause differs.
                ' The Hon and Timer columns feed the detail boxes and the footer subtotals.
                ds.SQL = "SELECT TSkjema.JobbNr, TSkjema.Arbeid, AvvikType.Tekst, Avvik.Dato, Avvik.Tiltak, Kontakt.Firma, Avvik.Hon, Avvik.Timer, Avvik.WID FROM TSkjema INNER JOIN Avvik ON TSkjema.ID = Avvik.NotaID INNER JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID INNER JOIN Kontakt ON TSkjema.KID = Kontakt.ID WHERE (Avvik.WID > 0) AND (Avvik.Dato BETWEEN " & sqlDato(Fra) & " AND " & sqlDato(Til) & ") ORDER BY Avvik.Dato"
            Else
                ' BETWEEN includes both ends, so deviations dated on Fra and on Til are both
                ' listed. Rows come in date order.
                ds.SQL = "SELECT TSkjema.JobbNr, TSkjema.Arbeid, AvvikType.Tekst, Avvik.Dato, Avvik.Tiltak, Kontakt.Firma, Avvik.Hon, Avvik.Timer, Avvik.WID FROM TSkjema INNER JOIN Avvik ON TSkjema.ID = Avvik.NotaID INNER JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID INNER JOIN Kontakt ON TSkjema.KID = Kontakt.ID WHERE (Avvik.WID = " & WID & ") AND (Avvik.Dato BETWEEN " & sqlDato(Fra) & " AND " & sqlDato(Til) & ") ORDER BY Avvik.Dato"
            End If

            ' The report reads from this local source, not from the public ds field.
            Me.DataSource = ds

        Catch exp As Exception
            ' On failure the full exception text is shown and no DataSource is assigned.
            MessageBox.Show(exp.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' This runs for each page, so Wkr.NavnAvID is called again on every page when WID is not 0.
    ''' </summary>
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' Fra and Til are shown with dFormat here but written into the SQL with sqlDato in
        ' ReportStart.
        txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til)

        ' This must match the WID 0 case in ReportStart, where the header reads "<Alle>".
        If WID = 0 Then
            txtAnsatt.Text = "<Alle>"
        Else
            txtAnsatt.Text = Wkr.NavnAvID(WID)
        End If
    End Sub
End Class
