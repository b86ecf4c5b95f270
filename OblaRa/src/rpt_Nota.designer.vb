Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        SideNr = Nothing
        MvaHon = 0
        NonMvaHon = 0
        HarRabatt = False
        InitializeComponent()
    End Sub

#Region "ActiveReport Designer generated code"

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private WithEvents ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label41 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label42 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents txtNo As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents SubReport As DataDynamics.ActiveReports.SubReport = Nothing
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label47 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label48 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label49 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line = Nothing
    Private WithEvents txtVareNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtTekst As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtAnt As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtPris As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtHon As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line = Nothing
    Private WithEvents Sum As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtTotalsum As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMvaSum As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblmva As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line = Nothing
    Friend WithEvents SubReport2 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lbl29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann18 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann17 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann16 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann15 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann13 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann12 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann11 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann21 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann22 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann23 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann24 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann25 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann26 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann27 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl16 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann28 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl32 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann48 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl31 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann47 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann46 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann45 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann44 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann43 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann42 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann41 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann31 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann32 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann33 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl21 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann34 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann35 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann36 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann37 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl17 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann38 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Picture2 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture3 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture4 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
    'Layout: customer head and order data on top, patient and column heads, one line per journal
    'row with its materials below it, sums with the declaration, the tooth chart with its legend.
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        '
        'PageHeader
        '
        Me.SubReport = New DataDynamics.ActiveReports.SubReport
        Me.SubReport.Name = "SubReport"
        Me.SubReport.Size = New System.Drawing.SizeF(4.92!, 2.36!)
        Me.Label1 = NyEtikett("Label1", "Ordre", 5.08!, 0!, 1.9!)
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.5!)
        Me.Label1.Height = 0.3!
        Me.Label42 = NyEtikett("Label42", "Ordrenr.", 5.08!, 0.35!, 1.0!)
        Me.txtNo = NyTekst("txtNo", Nothing, 6.1!, 0.35!, 0.9!)
        Me.Label41 = NyEtikett("Label41", "Dato", 5.08!, 0.55!, 1.0!)
        Me.txtDato = NyTekst("txtDato", Nothing, 6.1!, 0.55!, 0.9!)
        Me.Label8 = NyEtikett("Label8", "Kundenr.", 5.08!, 0.75!, 1.0!)
        Me.txtKundenr = NyTekst("txtKundenr", Nothing, 6.1!, 0.75!, 0.9!)
        Me.Label7 = NyEtikett("Label7", "Referanse", 5.08!, 0.95!, 1.0!)
        Me.txtRef = NyTekst("txtRef", Nothing, 6.1!, 0.95!, 0.9!)
        Me.imgNDC = NyBilde("imgNDC", 5.08!, 1.3!, 1.0!, 0.6!)
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReport, Me.Label1, Me.Label42, Me.txtNo, Me.Label41, Me.txtDato, Me.Label8, Me.txtKundenr, Me.Label7, Me.txtRef, Me.imgNDC})
        Me.PageHeader.Height = 2.45!
        Me.PageHeader.Name = "PageHeader"
        '
        'GroupHeader1
        '
        Me.Label4 = NyEtikett("Label4", "Pasient:", 0!, 0!, 0.75!)
        Me.txtPasient = NyTekst("txtPasient", Nothing, 0.75!, 0!, 4.0!, True)
        Me.Label6 = NyEtikett("Label6", "Arbeid:", 0!, 0.2!, 0.75!)
        Me.txtArbeid = NyTekst("txtArbeid", Nothing, 0.75!, 0.2!, 6.25!)
        Me.Label45 = NyEtikett("Label45", "Vare nr.", 0!, 0.45!, 0.7!)
        Me.Label46 = NyEtikett("Label46", "Tekst", 0.75!, 0.45!, 2.7!)
        Me.Label = NyEtikett("Label", "Mva", 3.5!, 0.45!, 0.6!)
        Me.Label47 = NyEtikett("Label47", "Ant.", 4.1!, 0.45!, 0.5!, True)
        Me.Label48 = NyEtikett("Label48", "Pris", 4.65!, 0.45!, 0.85!, True)
        Me.Label5 = NyEtikett("Label5", "Rab. %", 5.5!, 0.45!, 0.55!, True)
        Me.Label5.Visible = False
        Me.Label49 = NyEtikett("Label49", "Sum", 6.1!, 0.45!, 0.9!, True)
        Me.Line1 = NyLinje("Line1", 0!, 0.65!, 7.0!, 0.65!)
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label4, Me.txtPasient, Me.Label6, Me.txtArbeid, Me.Label45, Me.Label46, Me.Label, Me.Label47, Me.Label48, Me.Label5, Me.Label49, Me.Line1})
        Me.GroupHeader1.Height = 0.7!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Detail
        '
        Me.txtVareNr = NyTekst("txtVareNr", "VareNr", 0!, 0!, 0.7!)
        Me.txtTekst = NyTekst("txtTekst", "Tekst", 0.75!, 0!, 2.1!)
        Me.TextBox1 = NyTekst("TextBox1", "Batch", 2.9!, 0!, 0.55!)
        Me.txtMva = NyTekst("txtMva", Nothing, 3.5!, 0!, 0.6!)
        Me.txtAnt = NyTekst("txtAnt", "Ant", 4.1!, 0!, 0.5!, False, True)
        Me.txtPris = NyTekst("txtPris", "Pris", 4.65!, 0!, 0.85!, False, True)
        Me.txtPris.OutputFormat = "#,##0.00"
        Me.TextBox3 = NyTekst("TextBox3", "Rabatt", 5.5!, 0!, 0.55!, False, True)
        Me.TextBox3.Visible = False
        Me.txtHon = NyTekst("txtHon", "Hon", 6.1!, 0!, 0.9!, False, True)
        Me.txtHon.OutputFormat = "#,##0.00"
        Me.txtID = NyTekst("txtID", "ID", 0.1!, 0.2!, 0.5!)
        Me.txtMvaSats = NyTekst("txtMvaSats", "MvaSats", 0.1!, 0.2!, 0.5!)
        Me.TextBox2 = NyTekst("TextBox2", "Kode", 0.1!, 0.2!, 0.5!)
        Me.TextBox4 = NyTekst("TextBox4", Nothing, 0.1!, 0.2!, 0.5!)
        Me.TextBox5 = NyTekst("TextBox5", Nothing, 0.1!, 0.2!, 0.5!)
        Me.chkMva = New DataDynamics.ActiveReports.CheckBox
        Me.chkMva.DataField = "Mva"
        Me.chkMva.Name = "chkMva"
        Me.chkMva.Location = New System.Drawing.PointF(0.1!, 0.2!)
        For Each c As DataDynamics.ActiveReports.ARControl In New DataDynamics.ActiveReports.ARControl() {Me.txtID, Me.txtMvaSats, Me.TextBox2, Me.TextBox4, Me.TextBox5, Me.chkMva}
            c.Visible = False
        Next
        Me.SubReport2 = New DataDynamics.ActiveReports.SubReport
        Me.SubReport2.Name = "SubReport2"
        Me.SubReport2.Location = New System.Drawing.PointF(0.75!, 0.2!)
        Me.SubReport2.Width = 5.3!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtVareNr, Me.txtTekst, Me.TextBox1, Me.txtMva, Me.txtAnt, Me.txtPris, Me.TextBox3, Me.txtHon, Me.txtID, Me.txtMvaSats, Me.TextBox2, Me.TextBox4, Me.TextBox5, Me.chkMva, Me.SubReport2})
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Height = 0.2!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'GroupFooter1
        '
        Me.Line2 = NyLinje("Line2", 0!, 0.03!, 7.0!, 0.03!)
        Me.txtDekl = NyTekst("txtDekl", Nothing, 0!, 0.08!, 4.6!)
        Me.txtDekl.Height = 0.4!
        Me.txtDekl.MultiLine = True
        Me.Label2 = NyEtikett("Label2", "Sum eks. mva", 5.0!, 0.08!, 1.0!)
        Me.Sum = NyTekst("Sum", Nothing, 6.0!, 0.08!, 1.0!, False, True)
        Me.lblmva = NyEtikett("lblmva", "Mva", 5.0!, 0.3!, 1.0!)
        Me.txtMvaSum = NyTekst("txtMvaSum", Nothing, 6.0!, 0.3!, 1.0!, False, True)
        Me.Line3 = NyLinje("Line3", 5.0!, 0.52!, 7.0!, 0.52!)
        Me.Label3 = NyEtikett("Label3", "Totalt", 5.0!, 0.56!, 1.0!)
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtTotalsum = NyTekst("txtTotalsum", Nothing, 6.0!, 0.56!, 1.0!, True, True)
        Me.txtFarge = NyTekst("txtFarge", Nothing, 0!, 0.56!, 4.6!)
        Me.txtNotaTekst = NyTekst("txtNotaTekst", Nothing, 0!, 0.85!, 7.0!)
        Me.txtNotaTekst.MultiLine = True
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.txtDekl, Me.Label2, Me.Sum, Me.lblmva, Me.txtMvaSum, Me.Line3, Me.Label3, Me.txtTotalsum, Me.txtFarge, Me.txtNotaTekst})
        Me.GroupFooter1.Height = 1.1!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'PageFooter
        '
        Me.txtUtskdato = NyTekst("txtUtskdato", Nothing, 0!, 0.05!, 3.0!)
        Me.SideNr = NyTekst("SideNr", Nothing, 6.0!, 0.05!, 1.0!, False, True)
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtUtskdato, Me.SideNr})
        Me.PageFooter.Height = 0.3!
        Me.PageFooter.Name = "PageFooter"
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1: the tooth chart, upper jaw 18-11 21-28 over lower jaw 48-41 31-38
        '
        Me.Line4 = NyLinje("Line4", 0!, 0.05!, 7.0!, 0.05!)
        Me.ReportFooter1.Controls.Add(Me.Line4)
        Tann(18, Me.lbl29, Me.Tann18, Me.I18, Me.K18, Me.F18)
        Tann(17, Me.lbl2, Me.Tann17, Me.I17, Me.K17, Me.F17)
        Tann(16, Me.lbl3, Me.Tann16, Me.I16, Me.K16, Me.F16)
        Tann(15, Me.lbl4, Me.Tann15, Me.I15, Me.K15, Me.F15)
        Tann(14, Me.lbl5, Me.Tann14, Me.I14, Me.K14, Me.F14)
        Tann(13, Me.lbl6, Me.Tann13, Me.I13, Me.K13, Me.F13)
        Tann(12, Me.lbl7, Me.Tann12, Me.I12, Me.K12, Me.F12)
        Tann(11, Me.lbl8, Me.Tann11, Me.I11, Me.K11, Me.F11)
        Tann(21, Me.lbl9, Me.Tann21, Me.I21, Me.K21, Me.F21)
        Tann(22, Me.lbl10, Me.Tann22, Me.I22, Me.K22, Me.F22)
        Tann(23, Me.lbl11, Me.Tann23, Me.I23, Me.K23, Me.F23)
        Tann(24, Me.lbl12, Me.Tann24, Me.I24, Me.K24, Me.F24)
        Tann(25, Me.lbl13, Me.Tann25, Me.I25, Me.K25, Me.F25)
        Tann(26, Me.lbl14, Me.Tann26, Me.I26, Me.K26, Me.F26)
        Tann(27, Me.lbl15, Me.Tann27, Me.I27, Me.K27, Me.F27)
        Tann(28, Me.lbl16, Me.Tann28, Me.I28, Me.K28, Me.F28)
        Tann(48, Me.lbl32, Me.Tann48, Me.I48, Me.K48, Me.F48)
        Tann(47, Me.lbl31, Me.Tann47, Me.I47, Me.K47, Me.F47)
        Tann(46, Me.lbl30, Me.Tann46, Me.I46, Me.K46, Me.F46)
        Tann(45, Me.lbl1, Me.Tann45, Me.I45, Me.K45, Me.F45)
        Tann(44, Me.lbl28, Me.Tann44, Me.I44, Me.K44, Me.F44)
        Tann(43, Me.lbl27, Me.Tann43, Me.I43, Me.K43, Me.F43)
        Tann(42, Me.lbl26, Me.Tann42, Me.I42, Me.K42, Me.F42)
        Tann(41, Me.lbl25, Me.Tann41, Me.I41, Me.K41, Me.F41)
        Tann(31, Me.lbl24, Me.Tann31, Me.I31, Me.K31, Me.F31)
        Tann(32, Me.lbl23, Me.Tann32, Me.I32, Me.K32, Me.F32)
        Tann(33, Me.lbl22, Me.Tann33, Me.I33, Me.K33, Me.F33)
        Tann(34, Me.lbl21, Me.Tann34, Me.I34, Me.K34, Me.F34)
        Tann(35, Me.lbl20, Me.Tann35, Me.I35, Me.K35, Me.F35)
        Tann(36, Me.lbl19, Me.Tann36, Me.I36, Me.K36, Me.F36)
        Tann(37, Me.lbl18, Me.Tann37, Me.I37, Me.K37, Me.F37)
        Tann(38, Me.lbl17, Me.Tann38, Me.I38, Me.K38, Me.F38)
        'Legend: one picture and name for each code the chart draws (see SettGrafikk)
        Forklaring(0, Me.Picture1, Me.Label32, "Broledd")
        Forklaring(1, Me.Picture2, Me.Label33, "Bropillar")
        Forklaring(2, Me.Picture3, Me.Label34, "Implantat")
        Forklaring(3, Me.Picture4, Me.Label35, "Krone")
        Forklaring(4, Me.Picture5, Me.Label36, "Porselen")
        Forklaring(5, Me.Picture6, Me.Label37, "Gull")
        Forklaring(6, Me.Picture7, Me.Label38, "Protese")
        Forklaring(7, Me.Picture8, Me.Label39, "Ekstrahert")
        Forklaring(8, Me.Picture9, Me.Label40, "Manglende")
        Me.ReportFooter1.Height = 1.75!
        Me.ReportFooter1.KeepTogether = True
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'rpt_Nota
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.0!
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter1)
    End Sub

    Private Shared Function NyTekst(ByVal Navn As String, ByVal Felt As String, ByVal X As Single, ByVal Y As Single, ByVal B As Single, Optional ByVal Fet As Boolean = False, Optional ByVal Hoyre As Boolean = False) As DataDynamics.ActiveReports.TextBox
        NyTekst = New DataDynamics.ActiveReports.TextBox
        NyTekst.Name = Navn
        NyTekst.DataField = Felt
        NyTekst.Text = Nothing
        NyTekst.Font = New System.Drawing.Font("Arial", 8.0!, If(Fet, System.Drawing.FontStyle.Bold, System.Drawing.FontStyle.Regular))
        If Hoyre Then NyTekst.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        NyTekst.Location = New System.Drawing.PointF(X, Y)
        NyTekst.Size = New System.Drawing.SizeF(B, 0.2!)
    End Function

    Private Shared Function NyEtikett(ByVal Navn As String, ByVal Tekst As String, ByVal X As Single, ByVal Y As Single, ByVal B As Single, Optional ByVal Hoyre As Boolean = False) As DataDynamics.ActiveReports.Label
        NyEtikett = New DataDynamics.ActiveReports.Label
        NyEtikett.Name = Navn
        NyEtikett.Text = Tekst
        NyEtikett.Font = New System.Drawing.Font("Arial", 8.0!)
        If Hoyre Then NyEtikett.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        NyEtikett.Location = New System.Drawing.PointF(X, Y)
        NyEtikett.Size = New System.Drawing.SizeF(B, 0.2!)
    End Function

    Private Shared Function NyBilde(ByVal Navn As String, ByVal X As Single, ByVal Y As Single, ByVal B As Single, ByVal H As Single) As DataDynamics.ActiveReports.Picture
        NyBilde = New DataDynamics.ActiveReports.Picture
        NyBilde.Name = Navn
        NyBilde.Image = Nothing
        NyBilde.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        NyBilde.Location = New System.Drawing.PointF(X, Y)
        NyBilde.Size = New System.Drawing.SizeF(B, H)
    End Function

    Private Shared Function NyLinje(ByVal Navn As String, ByVal X1 As Single, ByVal Y1 As Single, ByVal X2 As Single, ByVal Y2 As Single) As DataDynamics.ActiveReports.Line
        NyLinje = New DataDynamics.ActiveReports.Line
        NyLinje.Name = Navn
        NyLinje.X1 = X1
        NyLinje.Y1 = Y1
        NyLinje.X2 = X2
        NyLinje.Y2 = Y2
        NyLinje.LineWeight = 1.0!
    End Function

    ''' <summary>
    ''' One tooth of the chart: its number, its picture (set by SettGrafikk) and the implant, clasp
    ''' and attachment markers, which wait on the number row until SettTenner moves them onto it.
    ''' </summary>
    Private Sub Tann(ByVal Nr As Integer, ByRef Lbl As DataDynamics.ActiveReports.Label, ByRef Bilde As DataDynamics.ActiveReports.Picture, ByRef I As DataDynamics.ActiveReports.Picture, ByRef K As DataDynamics.ActiveReports.Picture, ByRef F As DataDynamics.ActiveReports.Picture)
        Dim Kol As Integer = If(Nr \ 10 = 1 Or Nr \ 10 = 4, 8 - Nr Mod 10, 7 + Nr Mod 10)
        Dim X As Single = 0.4! + Kol * 0.4! + If(Kol > 7, 0.2!, 0!)
        Dim Oppe As Boolean = Nr < 30
        Lbl = NyEtikett("lbl" & Nr, CStr(Nr), X, If(Oppe, 0.1!, 1.1!), 0.35!)
        Lbl.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Bilde = NyBilde("Tann" & Nr, X, If(Oppe, 0.3!, 0.7!), 0.35!, 0.35!)
        I = NyBilde("I" & Nr, X, Lbl.Top, 0.12!, 0.12!)
        K = NyBilde("K" & Nr, X + 0.12!, Lbl.Top, 0.12!, 0.12!)
        F = NyBilde("F" & Nr, X + 0.24!, Lbl.Top, 0.12!, 0.12!)
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Lbl, Bilde, I, K, F})
    End Sub

    Private Sub Forklaring(ByVal n As Integer, ByRef Bilde As DataDynamics.ActiveReports.Picture, ByRef Lbl As DataDynamics.ActiveReports.Label, ByVal Tekst As String)
        Bilde = NyBilde("Picture" & (n + 1), 0.3! + n * 0.74!, 1.4!, 0.25!, 0.25!)
        Lbl = NyEtikett("Label" & (n + 32), Tekst, 0.58! + n * 0.74!, 1.43!, 0.45!)
        Lbl.Font = New System.Drawing.Font("Arial", 7.0!)
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Bilde, Lbl})
    End Sub
#End Region

End Class
