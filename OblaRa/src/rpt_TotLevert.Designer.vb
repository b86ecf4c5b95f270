Partial Public Class rpt_TotLevert
  Inherits DataDynamics.ActiveReports.ActiveReport

  'ActiveReports Designer genererte kode.
  'Merk: Den følgende prosedyren kræves av Data Dynamics ActiveReports Designer
  'Den kan modifiseres med hjelp fra Designer.
  'Ikke endre med kodeeditoren.
  Public Sub New()
    MyBase.New()
    InitializeComponent()
  End Sub

  Private WithEvents ReportHeader As DataDynamics.ActiveReports.ReportHeader
  Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
  Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
  Private WithEvents Detail As DataDynamics.ActiveReports.Detail
  Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
  Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
  Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
  Private lblHeader As DataDynamics.ActiveReports.Label
  Private Label1 As DataDynamics.ActiveReports.Label
  Private Label2 As DataDynamics.ActiveReports.Label
  Private Label3 As DataDynamics.ActiveReports.Label
  Private Label5 As DataDynamics.ActiveReports.Label
  Private Line2 As DataDynamics.ActiveReports.Line
  Private txtKunde As DataDynamics.ActiveReports.TextBox
  Private txtLev As DataDynamics.ActiveReports.TextBox
  Private txtFakt As DataDynamics.ActiveReports.TextBox
  Private txtIFakt As DataDynamics.ActiveReports.TextBox
  Private Line1 As DataDynamics.ActiveReports.Line
  Private Sidenr As DataDynamics.ActiveReports.TextBox
  Private Firma As DataDynamics.ActiveReports.TextBox
  Private Line3 As DataDynamics.ActiveReports.Line
  Private txtTotLev As DataDynamics.ActiveReports.TextBox
  Private txtTotFakt As DataDynamics.ActiveReports.TextBox
  Private txtTotIFakt As DataDynamics.ActiveReports.TextBox
  Private Label10 As DataDynamics.ActiveReports.Label
	'NOTE: The following procedure is required by the ActiveReports Designer
	'It can be modified using the ActiveReports Designer.
	'Do not modify it using the code editor.
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_TotLevert))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtKunde = New DataDynamics.ActiveReports.TextBox
        Me.txtLev = New DataDynamics.ActiveReports.TextBox
        Me.txtFakt = New DataDynamics.ActiveReports.TextBox
        Me.txtIFakt = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.txtTotLev = New DataDynamics.ActiveReports.TextBox
        Me.txtTotFakt = New DataDynamics.ActiveReports.TextBox
        Me.txtTotIFakt = New DataDynamics.ActiveReports.TextBox
        Me.Label10 = New DataDynamics.ActiveReports.Label
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblHeader = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Sidenr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtLev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotLev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotIFakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde, Me.txtLev, Me.txtFakt, Me.txtIFakt})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtKunde
        '
        Me.txtKunde.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde.DistinctField = Nothing
        Me.txtKunde.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKunde.Location = CType(resources.GetObject("txtKunde.Location"), System.Drawing.PointF)
        Me.txtKunde.MultiLine = False
        Me.txtKunde.Name = "txtKunde"
        Me.txtKunde.OutputFormat = Nothing
        Me.txtKunde.Size = New System.Drawing.SizeF(3.641667!, 0.1965278!)
        Me.txtKunde.Text = Nothing
        '
        'txtLev
        '
        Me.txtLev.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtLev.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLev.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLev.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLev.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtLev.DistinctField = Nothing
        Me.txtLev.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtLev.Location = CType(resources.GetObject("txtLev.Location"), System.Drawing.PointF)
        Me.txtLev.MultiLine = False
        Me.txtLev.Name = "txtLev"
        Me.txtLev.OutputFormat = "#,##0.00"
        Me.txtLev.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtLev.Text = Nothing
        '
        'txtFakt
        '
        Me.txtFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakt.DistinctField = Nothing
        Me.txtFakt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFakt.Location = CType(resources.GetObject("txtFakt.Location"), System.Drawing.PointF)
        Me.txtFakt.MultiLine = False
        Me.txtFakt.Name = "txtFakt"
        Me.txtFakt.OutputFormat = "#,##0.00"
        Me.txtFakt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtFakt.Text = Nothing
        '
        'txtIFakt
        '
        Me.txtIFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtIFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIFakt.DistinctField = Nothing
        Me.txtIFakt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtIFakt.Location = CType(resources.GetObject("txtIFakt.Location"), System.Drawing.PointF)
        Me.txtIFakt.MultiLine = False
        Me.txtIFakt.Name = "txtIFakt"
        Me.txtIFakt.OutputFormat = "#,##0.00"
        Me.txtIFakt.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.txtIFakt.Text = Nothing
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.txtTotLev, Me.txtTotFakt, Me.txtTotIFakt, Me.Label10})
        Me.ReportFooter.Height = 0.25!
        Me.ReportFooter.KeepTogether = True
        Me.ReportFooter.Name = "ReportFooter"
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
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'txtTotLev
        '
        Me.txtTotLev.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotLev.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotLev.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotLev.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotLev.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotLev.DistinctField = Nothing
        Me.txtTotLev.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotLev.Location = CType(resources.GetObject("txtTotLev.Location"), System.Drawing.PointF)
        Me.txtTotLev.MultiLine = False
        Me.txtTotLev.Name = "txtTotLev"
        Me.txtTotLev.OutputFormat = "#,##0.00"
        Me.txtTotLev.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtTotLev.Text = Nothing
        '
        'txtTotFakt
        '
        Me.txtTotFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotFakt.DistinctField = Nothing
        Me.txtTotFakt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotFakt.Location = CType(resources.GetObject("txtTotFakt.Location"), System.Drawing.PointF)
        Me.txtTotFakt.MultiLine = False
        Me.txtTotFakt.Name = "txtTotFakt"
        Me.txtTotFakt.OutputFormat = "#,##0.00"
        Me.txtTotFakt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtTotFakt.Text = Nothing
        '
        'txtTotIFakt
        '
        Me.txtTotIFakt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtTotIFakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotIFakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotIFakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotIFakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotIFakt.DistinctField = Nothing
        Me.txtTotIFakt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotIFakt.Location = CType(resources.GetObject("txtTotIFakt.Location"), System.Drawing.PointF)
        Me.txtTotIFakt.MultiLine = False
        Me.txtTotIFakt.Name = "txtTotIFakt"
        Me.txtTotIFakt.OutputFormat = "#,##0.00"
        Me.txtTotIFakt.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.txtTotIFakt.Text = Nothing
        '
        'Label10
        '
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"), System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
        Me.Label10.Text = "Totalt for perioden"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader})
        Me.PageHeader.Height = 0.2909722!
        Me.PageHeader.Name = "PageHeader"
        '
        'lblHeader
        '
        Me.lblHeader.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHeader.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHeader.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHeader.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.lblHeader.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.lblHeader.HyperLink = Nothing
        Me.lblHeader.Location = CType(resources.GetObject("lblHeader.Location"), System.Drawing.PointF)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.SizeF(6.988194!, 0.2951389!)
        Me.lblHeader.Text = "Total leveranse pr. kunde i perioden"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Sidenr, Me.Firma})
        Me.PageFooter.Height = 0.25!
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
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'Sidenr
        '
        Me.Sidenr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Sidenr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.DistinctField = Nothing
        Me.Sidenr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Sidenr.Location = CType(resources.GetObject("Sidenr.Location"), System.Drawing.PointF)
        Me.Sidenr.Name = "Sidenr"
        Me.Sidenr.OutputFormat = Nothing
        Me.Sidenr.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
        Me.Sidenr.Text = "Field1"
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
        Me.Firma.Size = New System.Drawing.SizeF(2.75625!, 0.1965278!)
        Me.Firma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label5, Me.Line2})
        Me.GroupHeader1.Height = 0.1979167!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label1.Text = "Levert"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label2.Text = "Fakturert"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.Label3.Text = "Ikke fakt."
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.Label5.Text = "Kunde"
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
        Me.Line2.Y1 = 0.1965278!
        Me.Line2.Y2 = 0.1965278!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_TotLevert
        '
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Sections.Add(Me.ReportHeader)
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        Me.Sections.Add(Me.ReportFooter)
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtLev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotLev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotIFakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
