Partial Class rpt_Arbgruppe
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtTekst As DataDynamics.ActiveReports.TextBox
    Private txtSumOfHon As DataDynamics.ActiveReports.TextBox
    Private txtSumOfAnt As DataDynamics.ActiveReports.TextBox
    Private txtSum As DataDynamics.ActiveReports.TextBox
    Private Label6 As DataDynamics.ActiveReports.Label
    Private Line4 As DataDynamics.ActiveReports.Line
    Private txtTotal As DataDynamics.ActiveReports.TextBox
    Private txtSumAnt As DataDynamics.ActiveReports.TextBox
    Private Line3 As DataDynamics.ActiveReports.Line
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Arbgruppe))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtSumOfHon = New DataDynamics.ActiveReports.TextBox
        Me.txtSumOfAnt = New DataDynamics.ActiveReports.TextBox
        Me.txtSum = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.txtTotal = New DataDynamics.ActiveReports.TextBox
        Me.txtSumAnt = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumOfHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumOfAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSumAnt, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTekst, Me.txtSumOfHon, Me.txtSumOfAnt, Me.txtSum})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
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
        Me.txtTekst.Size = New System.Drawing.SizeF(2.75625!, 0.1965278!)
        Me.txtTekst.Text = "Tekst"
        '
        'txtSumOfHon
        '
        Me.txtSumOfHon.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSumOfHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfHon.DataField = "SumOfHon"
        Me.txtSumOfHon.DistinctField = Nothing
        Me.txtSumOfHon.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSumOfHon.Location = CType(resources.GetObject("txtSumOfHon.Location"), System.Drawing.PointF)
        Me.txtSumOfHon.Name = "txtSumOfHon"
        Me.txtSumOfHon.OutputFormat = "#,##0.00"
        Me.txtSumOfHon.Size = New System.Drawing.SizeF(1.082639!, 0.1965278!)
        Me.txtSumOfHon.Text = "SumOfHon"
        '
        'txtSumOfAnt
        '
        Me.txtSumOfAnt.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSumOfAnt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfAnt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfAnt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfAnt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumOfAnt.DataField = "SumOfAnt"
        Me.txtSumOfAnt.DistinctField = Nothing
        Me.txtSumOfAnt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSumOfAnt.Location = CType(resources.GetObject("txtSumOfAnt.Location"), System.Drawing.PointF)
        Me.txtSumOfAnt.Name = "txtSumOfAnt"
        Me.txtSumOfAnt.OutputFormat = "#,##0.00"
        Me.txtSumOfAnt.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtSumOfAnt.Text = "SumOfAnt"
        '
        'txtSum
        '
        Me.txtSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.DistinctField = Nothing
        Me.txtSum.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSum.Location = CType(resources.GetObject("txtSum.Location"), System.Drawing.PointF)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.OutputFormat = "#,##0.00"
        Me.txtSum.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtSum.Text = "Field1"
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
        Me.Label1.Text = "Label1"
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
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.SideNr, Me.Firma})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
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
        Me.Line3.X2 = 7.086805!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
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
        Me.SideNr.Size = New System.Drawing.SizeF(1.673611!, 0.1965278!)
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Line2})
        Me.GroupHeader1.Height = 0.21875!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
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
        Me.Label2.Size = New System.Drawing.SizeF(1.18125!, 0.1965278!)
        Me.Label2.Text = "Arbeidstype"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.082639!, 0.1965278!)
        Me.Label3.Text = "Pris"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.Label4.Text = "Antall"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.Label5.Text = "Sum"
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
        Me.Line2.X2 = 7.086805!
        Me.Line2.Y1 = 0.1965278!
        Me.Line2.Y2 = 0.1965278!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label6, Me.Line4, Me.txtTotal, Me.txtSumAnt})
        Me.GroupFooter1.Height = 0.2909722!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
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
        'Line4
        '
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 7.086805!
        Me.Line4.Y1 = 0.0!
        Me.Line4.Y2 = 0.0!
        '
        'txtTotal
        '
        Me.txtTotal.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotal.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotal.DistinctField = Nothing
        Me.txtTotal.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotal.Location = CType(resources.GetObject("txtTotal.Location"), System.Drawing.PointF)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.OutputFormat = Nothing
        Me.txtTotal.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtTotal.Text = "Field1"
        '
        'txtSumAnt
        '
        Me.txtSumAnt.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSumAnt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumAnt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumAnt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumAnt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSumAnt.DataField = "SumOfAnt"
        Me.txtSumAnt.DistinctField = "SumOfAnt"
        Me.txtSumAnt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSumAnt.Location = CType(resources.GetObject("txtSumAnt.Location"), System.Drawing.PointF)
        Me.txtSumAnt.Name = "txtSumAnt"
        Me.txtSumAnt.OutputFormat = "#,##0.00"
        Me.txtSumAnt.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)
        Me.txtSumAnt.SummaryGroup = "GroupHeader1"
        Me.txtSumAnt.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtSumAnt.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal
        Me.txtSumAnt.Text = "Field1"
        '
        'rpt_Arbgruppe
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "", 30)
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.222222!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumOfHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumOfAnt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSumAnt, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
