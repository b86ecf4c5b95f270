<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_Omgjoringer
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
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
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Line2 As DataDynamics.ActiveReports.Line
    Private txtKunde As DataDynamics.ActiveReports.TextBox
    Private txtArb As DataDynamics.ActiveReports.TextBox
    Private txtOmg As DataDynamics.ActiveReports.TextBox
    Private txtOmgPro As DataDynamics.ActiveReports.TextBox
    Private txtAvt As DataDynamics.ActiveReports.TextBox
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Firma As DataDynamics.ActiveReports.TextBox
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtTotArb As DataDynamics.ActiveReports.TextBox
    Private Label6 As DataDynamics.ActiveReports.Label
    Private txtTotOmg As DataDynamics.ActiveReports.TextBox
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Omgjoringer))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtKunde = New DataDynamics.ActiveReports.TextBox
        Me.txtArb = New DataDynamics.ActiveReports.TextBox
        Me.txtOmg = New DataDynamics.ActiveReports.TextBox
        Me.txtOmgPro = New DataDynamics.ActiveReports.TextBox
        Me.txtAvt = New DataDynamics.ActiveReports.TextBox
        Me.ReportHeader = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.txtTotArb = New DataDynamics.ActiveReports.TextBox
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtTotOmg = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblHeader = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtKunde, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtArb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOmg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOmgPro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAvt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotArb, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTotOmg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde, Me.txtArb, Me.txtOmg, Me.txtOmgPro, Me.txtAvt})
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
        'txtArb
        '
        Me.txtArb.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtArb.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArb.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArb.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArb.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtArb.DistinctField = Nothing
        Me.txtArb.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtArb.Location = CType(resources.GetObject("txtArb.Location"), System.Drawing.PointF)
        Me.txtArb.MultiLine = False
        Me.txtArb.Name = "txtArb"
        Me.txtArb.OutputFormat = "#,##0.00"
        Me.txtArb.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtArb.Text = Nothing
        '
        'txtOmg
        '
        Me.txtOmg.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtOmg.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmg.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmg.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmg.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmg.DistinctField = Nothing
        Me.txtOmg.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtOmg.Location = CType(resources.GetObject("txtOmg.Location"), System.Drawing.PointF)
        Me.txtOmg.MultiLine = False
        Me.txtOmg.Name = "txtOmg"
        Me.txtOmg.OutputFormat = "#,##0.00"
        Me.txtOmg.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtOmg.Text = Nothing
        '
        'txtOmgPro
        '
        Me.txtOmgPro.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtOmgPro.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmgPro.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmgPro.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmgPro.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtOmgPro.DistinctField = Nothing
        Me.txtOmgPro.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtOmgPro.Location = CType(resources.GetObject("txtOmgPro.Location"), System.Drawing.PointF)
        Me.txtOmgPro.MultiLine = False
        Me.txtOmgPro.Name = "txtOmgPro"
        Me.txtOmgPro.OutputFormat = "#,##0.00"
        Me.txtOmgPro.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.txtOmgPro.Text = Nothing
        '
        'txtAvt
        '
        Me.txtAvt.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtAvt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAvt.DistinctField = Nothing
        Me.txtAvt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAvt.Location = CType(resources.GetObject("txtAvt.Location"), System.Drawing.PointF)
        Me.txtAvt.MultiLine = False
        Me.txtAvt.Name = "txtAvt"
        Me.txtAvt.OutputFormat = "#,##0.00"
        Me.txtAvt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtAvt.Text = Nothing
        '
        'ReportHeader
        '
        Me.ReportHeader.Height = 0.0!
        Me.ReportHeader.Name = "ReportHeader"
        '
        'ReportFooter
        '
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.txtTotArb, Me.Label6, Me.txtTotOmg})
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
        'txtTotArb
        '
        Me.txtTotArb.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotArb.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotArb.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotArb.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotArb.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotArb.DistinctField = Nothing
        Me.txtTotArb.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotArb.Location = CType(resources.GetObject("txtTotArb.Location"), System.Drawing.PointF)
        Me.txtTotArb.MultiLine = False
        Me.txtTotArb.Name = "txtTotArb"
        Me.txtTotArb.OutputFormat = "#,##0.00"
        Me.txtTotArb.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtTotArb.Text = Nothing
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
        'txtTotOmg
        '
        Me.txtTotOmg.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtTotOmg.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotOmg.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotOmg.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotOmg.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTotOmg.DistinctField = Nothing
        Me.txtTotOmg.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTotOmg.Location = CType(resources.GetObject("txtTotOmg.Location"), System.Drawing.PointF)
        Me.txtTotOmg.MultiLine = False
        Me.txtTotOmg.Name = "txtTotOmg"
        Me.txtTotOmg.OutputFormat = "#,##0.00"
        Me.txtTotOmg.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtTotOmg.Text = Nothing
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
        Me.lblHeader.Text = "Omgjøringer og avtrykkskvalitet i perioden"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Firma, Me.SideNr})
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
        Me.SideNr.Size = New System.Drawing.SizeF(1.476389!, 0.1965278!)
        Me.SideNr.Text = "Field2"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Line2})
        Me.GroupHeader1.Height = 0.1979167!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label1.Text = "Arbeid"
        '
        'Label2
        '
        Me.Label2.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label2.Text = "Omgjøring"
        '
        'Label3
        '
        Me.Label3.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.7868056!, 0.1965278!)
        Me.Label3.Text = "Omgjøring %"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label4.Text = "Avtrykkskvalitet"
        Me.Label4.Visible = False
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
        'rpt_Omgjoringer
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
        CType(Me.txtArb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOmg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOmgPro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAvt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotArb, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTotOmg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

End Class
