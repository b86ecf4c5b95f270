Partial Public Class rpt_Dagens
    Inherits DataDynamics.ActiveReports.ActiveReport
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private txtDato As DataDynamics.ActiveReports.TextBox
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private Label7 As DataDynamics.ActiveReports.Label
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtTid As DataDynamics.ActiveReports.TextBox
    Private txtNavn As DataDynamics.ActiveReports.TextBox
    Private txtJobbnr As DataDynamics.ActiveReports.TextBox
    Private txtPasNr As DataDynamics.ActiveReports.TextBox
    Private txtPasNavn As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private SideNr As DataDynamics.ActiveReports.TextBox
    Private txtFirma As DataDynamics.ActiveReports.TextBox
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Dagens))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtTid = New DataDynamics.ActiveReports.TextBox
        Me.txtNavn = New DataDynamics.ActiveReports.TextBox
        Me.txtJobbnr = New DataDynamics.ActiveReports.TextBox
        Me.txtPasNr = New DataDynamics.ActiveReports.TextBox
        Me.txtPasNavn = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.SideNr = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtTid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtJobbnr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTid, Me.txtNavn, Me.txtJobbnr, Me.txtPasNr, Me.txtPasNavn})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtTid
        '
        Me.txtTid.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTid.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTid.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTid.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTid.DistinctField = Nothing
        Me.txtTid.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtTid.Location = CType(resources.GetObject("txtTid.Location"), System.Drawing.PointF)
        Me.txtTid.Name = "txtTid"
        Me.txtTid.OutputFormat = Nothing
        Me.txtTid.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.txtTid.Text = Nothing
        '
        'txtNavn
        '
        Me.txtNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.DistinctField = Nothing
        Me.txtNavn.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtNavn.Location = CType(resources.GetObject("txtNavn.Location"), System.Drawing.PointF)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.OutputFormat = Nothing
        Me.txtNavn.Size = New System.Drawing.SizeF(2.952778!, 0.1965278!)
        Me.txtNavn.Text = Nothing
        '
        'txtJobbnr
        '
        Me.txtJobbnr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbnr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbnr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbnr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtJobbnr.DistinctField = Nothing
        Me.txtJobbnr.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtJobbnr.Location = CType(resources.GetObject("txtJobbnr.Location"), System.Drawing.PointF)
        Me.txtJobbnr.Name = "txtJobbnr"
        Me.txtJobbnr.OutputFormat = Nothing
        Me.txtJobbnr.Size = New System.Drawing.SizeF(0.5909723!, 0.1965278!)
        Me.txtJobbnr.Text = Nothing
        '
        'txtPasNr
        '
        Me.txtPasNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNr.DistinctField = Nothing
        Me.txtPasNr.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPasNr.Location = CType(resources.GetObject("txtPasNr.Location"), System.Drawing.PointF)
        Me.txtPasNr.Name = "txtPasNr"
        Me.txtPasNr.OutputFormat = Nothing
        Me.txtPasNr.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.txtPasNr.Text = Nothing
        '
        'txtPasNavn
        '
        Me.txtPasNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPasNavn.DistinctField = Nothing
        Me.txtPasNavn.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtPasNavn.Location = CType(resources.GetObject("txtPasNavn.Location"), System.Drawing.PointF)
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.OutputFormat = Nothing
        Me.txtPasNavn.Size = New System.Drawing.SizeF(2.067361!, 0.1965278!)
        Me.txtPasNavn.Text = Nothing
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.txtDato, Me.Line1})
        Me.PageHeader.Height = 0.8229167!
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
        Me.Label1.Size = New System.Drawing.SizeF(2.3625!, 0.2951389!)
        Me.Label1.Text = "Dagens jobber"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.Label2.Text = "Dato:"
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.DistinctField = Nothing
        Me.txtDato.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"), System.Drawing.PointF)
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = Nothing
        Me.txtDato.Size = New System.Drawing.SizeF(1.378472!, 0.1965278!)
        Me.txtDato.Text = Nothing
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
        Me.Line1.Y1 = 0.7875!
        Me.Line1.Y2 = 0.7875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.SideNr, Me.txtFirma})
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
        Me.Line2.X1 = 0.0!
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
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(3.543056!, 0.1965278!)
        Me.txtFirma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Line3})
        Me.GroupHeader1.Height = 0.3125!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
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
        Me.Label3.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.Label3.Text = "Klokken"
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
        Me.Label4.Size = New System.Drawing.SizeF(0.5909723!, 0.1965278!)
        Me.Label4.Text = "Jobbnr"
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
        Me.Label5.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.Label5.Text = "PasNr"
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
        Me.Label6.Size = New System.Drawing.SizeF(2.067361!, 0.1965278!)
        Me.Label6.Text = "Pasient"
        '
        'Label7
        '
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(2.952778!, 0.1965278!)
        Me.Label7.Text = "Kunde"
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
        Me.Line3.Y1 = 0.2951389!
        Me.Line3.Y2 = 0.2951389!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_Dagens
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
        CType(Me.txtTid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtJobbnr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPasNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SideNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
