''' <summary>
''' Lays out a printable product list on A4-sized paper (8.27 by 11.69 inches), with one line per
''' product under a heading for each product group. InitializeComponent builds the sections in print
''' order: page header, group header, detail, group footer and page footer. When the report starts,
''' the ReportStart handler applies printer settings and then writes the connection string and query
''' into ds. The detail fields and the group header bind to the query's column aliases by name, so
''' renaming a column in the SQL means changing the matching DataField too. The page footer's two
''' text boxes have no data field and are filled on each page by PageFooter_Format.
''' </summary>
Public Class rpt_VareList
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    ''' <summary>
    ''' Has zero height, so it adds no space after a group.
    ''' </summary>
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter

    ''' <summary>
    ''' ReportStart writes the connection and query to ds, so ds must be assigned before the report
    ''' starts.
    ''' </summary>
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private Label1 As DataDynamics.ActiveReports.Label
    Private txtGruppe As DataDynamics.ActiveReports.TextBox
    Private Label2 As DataDynamics.ActiveReports.Label
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtVareNr As DataDynamics.ActiveReports.TextBox
    Private txtBatch As DataDynamics.ActiveReports.TextBox
    Private txtTekst As DataDynamics.ActiveReports.TextBox
    Private txtKostPris As DataDynamics.ActiveReports.TextBox
    Private txtPris As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    ''' <summary>
    ''' Has no DataField, and its design-time text "Field1" is overwritten in PageFooter_Format
    ''' before each page footer prints.
    ''' </summary>
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_VareList))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtVareNr = New DataDynamics.ActiveReports.TextBox
        Me.txtBatch = New DataDynamics.ActiveReports.TextBox
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtKostPris = New DataDynamics.ActiveReports.TextBox
        Me.txtPris = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.txtGruppe = New DataDynamics.ActiveReports.TextBox
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKostPris, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtGruppe, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtVareNr, Me.txtBatch, Me.txtTekst, Me.txtKostPris, Me.txtPris})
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
        Me.txtVareNr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtVareNr.Location = CType(resources.GetObject("txtVareNr.Location"), System.Drawing.PointF)
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.OutputFormat = Nothing
        Me.txtVareNr.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtVareNr.Text = "VareNr"
        '
        'txtBatch
        '
        Me.txtBatch.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBatch.DataField = "Batch"
        Me.txtBatch.DistinctField = Nothing
        Me.txtBatch.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBatch.Location = CType(resources.GetObject("txtBatch.Location"), System.Drawing.PointF)
        Me.txtBatch.Name = "txtBatch"
        Me.txtBatch.OutputFormat = Nothing
        Me.txtBatch.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
        Me.txtBatch.Text = "Batch"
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
        Me.txtTekst.Size = New System.Drawing.SizeF(2.854167!, 0.1965278!)
        Me.txtTekst.Text = "Tekst"
        '
        'txtKostPris
        '
        Me.txtKostPris.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtKostPris.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKostPris.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKostPris.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKostPris.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKostPris.DataField = "KostPris"
        Me.txtKostPris.DistinctField = Nothing
        Me.txtKostPris.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKostPris.Location = CType(resources.GetObject("txtKostPris.Location"), System.Drawing.PointF)
        Me.txtKostPris.Name = "txtKostPris"
        Me.txtKostPris.OutputFormat = "kr#,##0.00"
        Me.txtKostPris.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtKostPris.Text = "KostPris"
        '
        'txtPris
        '
        Me.txtPris.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.txtPris.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPris.DataField = "Pris"
        Me.txtPris.DistinctField = Nothing
        Me.txtPris.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPris.Location = CType(resources.GetObject("txtPris.Location"), System.Drawing.PointF)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.OutputFormat = "kr#,##0.00"
        Me.txtPris.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtPris.Text = "Pris"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1})
        Me.PageHeader.Height = 0.3847222!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(6.889583!, 0.2951389!)
        Me.Label1.Text = "Vareliste"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.SideNr, Me.Firma})
        Me.PageFooter.Height = 0.25!
        Me.PageFooter.Name = "PageFooter"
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
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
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
        Me.Firma.Size = New System.Drawing.SizeF(3.050694!, 0.1965278!)
        Me.Firma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtGruppe, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Line3})
        Me.GroupHeader1.DataField = "Gruppe"
        Me.GroupHeader1.Height = 0.5104167!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'txtGruppe
        '
        Me.txtGruppe.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtGruppe.DataField = "Gruppe"
        Me.txtGruppe.DistinctField = Nothing
        Me.txtGruppe.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.txtGruppe.Location = CType(resources.GetObject("txtGruppe.Location"), System.Drawing.PointF)
        Me.txtGruppe.Name = "txtGruppe"
        Me.txtGruppe.OutputFormat = Nothing
        Me.txtGruppe.Size = New System.Drawing.SizeF(1.870139!, 0.1965278!)
        Me.txtGruppe.Text = "Gruppe"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.9840278!, 0.1972222!)
        Me.Label2.Text = "Varenr"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.9840278!, 0.1972222!)
        Me.Label3.Text = "Batch"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.8854167!, 0.1972222!)
        Me.Label4.Text = "Tekst"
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
        Me.Label5.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.Label5.Text = "Kostpris"
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.6888889!, 0.1972222!)
        Me.Label6.Text = "Salgspris"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.09861111!
        Me.Line3.X2 = 6.988194!
        Me.Line3.Y1 = 0.4923611!
        Me.Line3.Y2 = 0.4923611!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_VareList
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
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtVareNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBatch, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKostPris, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPris, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtGruppe, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        ' Gives, for example, "Side 3" on the third page.
        SideNr.Text = "Side " & PageNumber
    End Sub

    Private Sub rpt_VareList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' Printer setup runs first, before ds gets its connection and query.
        Prn.SettPrinter2(Me, "rptStandard", False)

        With ds
            .ConnectionString = ConStr
            ' The INNER JOIN leaves out products with no matching group. Grouping on all six
            ' columns prints exact duplicate rows once. GroupHeader1 starts a new group each time
            ' Gruppe changes, so rows sharing a group must arrive next to each other.
            .SQL = "SELECT VGTekst.Tekst AS Gruppe, Vare.VareNr, Vare.Batch, Vare.Tekst, Vare.KostPris, Vare.Pris " & _
                   "FROM VGTekst INNER JOIN Vare ON VGTekst.ID = Vare.VareGruppeID " & _
                   "GROUP BY VGTekst.Tekst, Vare.VareNr, Vare.Batch, Vare.Tekst, Vare.KostPris, Vare.Pris " & _
                   "ORDER BY VGTekst.Tekst, Vare.VareNr, Vare.Batch, Vare.Tekst, Vare.KostPris, Vare.Pris;"
        End With
    End Sub
End Class
