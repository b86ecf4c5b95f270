Partial Class rpt_Journal
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Journal))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label = New DataDynamics.ActiveReports.Label
        Me.Line = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtKunde = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtPeriode = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.txtSidenr = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.txtSum = New DataDynamics.ActiveReports.TextBox
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.Label6 = New DataDynamics.ActiveReports.Label
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSidenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDato, Me.txtTekst, Me.txtHon})
        Me.Detail.Height = 0.2!
        Me.Detail.Name = "Detail"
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
        Me.txtDato.OutputFormat = "Short Date"
        Me.txtDato.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.txtDato.Text = "Dato"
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
        Me.txtTekst.Size = New System.Drawing.SizeF(4.015747!, 0.2!)
        Me.txtTekst.Text = "Tekst"
        '
        'txtHon
        '
        Me.txtHon.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHon.DataField = "LinjeSum"
        Me.txtHon.DistinctField = Nothing
        Me.txtHon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"), System.Drawing.PointF)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = "Standard"
        Me.txtHon.Size = New System.Drawing.SizeF(1.0!, 0.2!)
        Me.txtHon.Text = "LinjeSum"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label, Me.Line, Me.Label1, Me.txtKunde, Me.Label2, Me.txtPeriode})
        Me.PageHeader.Height = 0.6041667!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label
        '
        Me.Label.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.Label.HyperLink = Nothing
        Me.Label.Location = CType(resources.GetObject("Label.Location"), System.Drawing.PointF)
        Me.Label.Name = "Label"
        Me.Label.Size = New System.Drawing.SizeF(1.5625!, 0.2!)
        Me.Label.Text = "Kontoutskrift"
        '
        'Line
        '
        Me.Line.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line.LineWeight = 1.0!
        Me.Line.Name = "Line"
        Me.Line.X1 = 7.007875!
        Me.Line.X2 = 0.07874014!
        Me.Line.Y1 = 0.551181!
        Me.Line.Y2 = 0.551181!
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.7086611!, 0.2!)
        Me.Label1.Text = "Kunde"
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
        Me.txtKunde.Size = New System.Drawing.SizeF(2.598426!, 0.2!)
        Me.txtKunde.Text = Nothing
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.7086611!, 0.2!)
        Me.Label2.Text = "Periode"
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
        Me.txtPeriode.Size = New System.Drawing.SizeF(2.598426!, 0.2!)
        Me.txtPeriode.Text = Nothing
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSidenr, Me.txtFirma, Me.Line1})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
        '
        'txtSidenr
        '
        Me.txtSidenr.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSidenr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSidenr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSidenr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSidenr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSidenr.DistinctField = Nothing
        Me.txtSidenr.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSidenr.Location = CType(resources.GetObject("txtSidenr.Location"), System.Drawing.PointF)
        Me.txtSidenr.Name = "txtSidenr"
        Me.txtSidenr.OutputFormat = Nothing
        Me.txtSidenr.Size = New System.Drawing.SizeF(1.393701!, 0.2!)
        Me.txtSidenr.Text = Nothing
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(3.464567!, 0.2!)
        Me.txtFirma.Text = Nothing
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 7.007875!
        Me.Line1.X2 = 0.07874014!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Line2})
        Me.GroupHeader1.Height = 0.1875!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(1.023622!, 0.2362205!)
        Me.Label3.Text = "Dato"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(2.125984!, 0.2362205!)
        Me.Label4.Text = "Tekst"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(1.023622!, 0.2362205!)
        Me.Label5.Text = "Beløp"
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 7.007875!
        Me.Line2.X2 = 0.07874014!
        Me.Line2.Y1 = 0.1574803!
        Me.Line2.Y2 = 0.1574803!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtSum, Me.Line3, Me.Label6})
        Me.GroupFooter1.Height = 0.3131945!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'txtSum
        '
        Me.txtSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum.DataField = "Linjesum"
        Me.txtSum.DistinctField = Nothing
        Me.txtSum.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum.Location = CType(resources.GetObject("txtSum.Location"), System.Drawing.PointF)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.OutputFormat = "Standard"
        Me.txtSum.Size = New System.Drawing.SizeF(1.023622!, 0.2362205!)
        Me.txtSum.SummaryGroup = "GroupHeader1"
        Me.txtSum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtSum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtSum.Text = "TextBox"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 7.007875!
        Me.Line3.X2 = 0.07874014!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.7874014!, 0.2362205!)
        Me.Label6.Text = "Saldo:"
        '
        'rpt_Journal
        '
        Me.PageSettings.Margins.Bottom = 0.5118055!
        Me.PageSettings.Margins.Left = 0.5118055!
        Me.PageSettings.Margins.Right = 0.5118055!
        Me.PageSettings.Margins.Top = 0.4923611!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.086611!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSidenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub

  Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
  Private Label As DataDynamics.ActiveReports.Label
  Private Line As DataDynamics.ActiveReports.Line
  Private Label1 As DataDynamics.ActiveReports.Label
  Private txtKunde As DataDynamics.ActiveReports.TextBox
  Private Label2 As DataDynamics.ActiveReports.Label
  Private txtPeriode As DataDynamics.ActiveReports.TextBox
  Private Label3 As DataDynamics.ActiveReports.Label
  Private Label4 As DataDynamics.ActiveReports.Label
  Private Label5 As DataDynamics.ActiveReports.Label
  Private Line2 As DataDynamics.ActiveReports.Line
  Private txtDato As DataDynamics.ActiveReports.TextBox
  Private txtTekst As DataDynamics.ActiveReports.TextBox
  Private txtHon As DataDynamics.ActiveReports.TextBox
  Private txtSum As DataDynamics.ActiveReports.TextBox
  Private Line3 As DataDynamics.ActiveReports.Line
  Private Label6 As DataDynamics.ActiveReports.Label
  Private txtSidenr As DataDynamics.ActiveReports.TextBox
  Private txtFirma As DataDynamics.ActiveReports.TextBox
  Private Line1 As DataDynamics.ActiveReports.Line
End Class
