<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_KundeList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

	Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Private Label7 As DataDynamics.ActiveReports.Label
    Private Line1 As DataDynamics.ActiveReports.Line
    Private txtKundeNr As DataDynamics.ActiveReports.TextBox
    Private txtFirma As DataDynamics.ActiveReports.TextBox
    Private txtAdr1 As DataDynamics.ActiveReports.TextBox
    Private txtAdr2 As DataDynamics.ActiveReports.TextBox
    Private txtPost As DataDynamics.ActiveReports.TextBox
    Private txtPoststedsnavn As DataDynamics.ActiveReports.TextBox
    Private Label1 As DataDynamics.ActiveReports.Label
    Private txtTlf1 As DataDynamics.ActiveReports.TextBox
    Private txtTlf2 As DataDynamics.ActiveReports.TextBox
    Private txtMobil As DataDynamics.ActiveReports.TextBox
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private txtKontakt As DataDynamics.ActiveReports.TextBox
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private txtTlfPriv As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Line3 As DataDynamics.ActiveReports.Line
    Private Side As DataDynamics.ActiveReports.TextBox
    Private Firma As DataDynamics.ActiveReports.TextBox
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_KundeList))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtKundeNr = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr2 = New DataDynamics.ActiveReports.TextBox
        Me.txtPost = New DataDynamics.ActiveReports.TextBox
        Me.txtPoststedsnavn = New DataDynamics.ActiveReports.TextBox
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.txtTlf1 = New DataDynamics.ActiveReports.TextBox
        Me.txtTlf2 = New DataDynamics.ActiveReports.TextBox
        Me.txtMobil = New DataDynamics.ActiveReports.TextBox
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.txtKontakt = New DataDynamics.ActiveReports.TextBox
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.txtTlfPriv = New DataDynamics.ActiveReports.TextBox
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.Side = New DataDynamics.ActiveReports.TextBox
        Me.Firma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.txtKundeNr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTlf1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTlf2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtMobil, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKontakt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtTlfPriv, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Side, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKundeNr, Me.txtFirma, Me.txtAdr1, Me.txtAdr2, Me.txtPost, Me.txtPoststedsnavn, Me.Label1, Me.txtTlf1, Me.txtTlf2, Me.txtMobil, Me.Label3, Me.Label4, Me.txtKontakt, Me.Label5, Me.Label6, Me.txtTlfPriv, Me.Line2})
        Me.Detail.Height = 1.21875!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtKundeNr
        '
        Me.txtKundeNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKundeNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKundeNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKundeNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKundeNr.DataField = "KundeNr"
        Me.txtKundeNr.DistinctField = Nothing
        Me.txtKundeNr.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKundeNr.Location = CType(resources.GetObject("txtKundeNr.Location"), System.Drawing.PointF)
        Me.txtKundeNr.Name = "txtKundeNr"
        Me.txtKundeNr.OutputFormat = Nothing
        Me.txtKundeNr.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtKundeNr.Text = "KundeNr"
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
        Me.txtFirma.Size = New System.Drawing.SizeF(2.263195!, 0.1965278!)
        Me.txtFirma.Text = "Firma"
        '
        'txtAdr1
        '
        Me.txtAdr1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr1.DataField = "Adr1"
        Me.txtAdr1.DistinctField = Nothing
        Me.txtAdr1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAdr1.Location = CType(resources.GetObject("txtAdr1.Location"), System.Drawing.PointF)
        Me.txtAdr1.Name = "txtAdr1"
        Me.txtAdr1.OutputFormat = Nothing
        Me.txtAdr1.Size = New System.Drawing.SizeF(2.263195!, 0.1972222!)
        Me.txtAdr1.Text = "Adr1"
        '
        'txtAdr2
        '
        Me.txtAdr2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtAdr2.DataField = "Adr2"
        Me.txtAdr2.DistinctField = Nothing
        Me.txtAdr2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtAdr2.Location = CType(resources.GetObject("txtAdr2.Location"), System.Drawing.PointF)
        Me.txtAdr2.Name = "txtAdr2"
        Me.txtAdr2.OutputFormat = Nothing
        Me.txtAdr2.Size = New System.Drawing.SizeF(2.263195!, 0.1965278!)
        Me.txtAdr2.Text = "Adr2"
        '
        'txtPost
        '
        Me.txtPost.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPost.DataField = "Post"
        Me.txtPost.DistinctField = Nothing
        Me.txtPost.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPost.Location = CType(resources.GetObject("txtPost.Location"), System.Drawing.PointF)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.OutputFormat = Nothing
        Me.txtPost.Size = New System.Drawing.SizeF(0.39375!, 0.1972222!)
        Me.txtPost.Text = "Post"
        '
        'txtPoststedsnavn
        '
        Me.txtPoststedsnavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPoststedsnavn.DataField = "Poststedsnavn"
        Me.txtPoststedsnavn.DistinctField = Nothing
        Me.txtPoststedsnavn.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPoststedsnavn.Location = CType(resources.GetObject("txtPoststedsnavn.Location"), System.Drawing.PointF)
        Me.txtPoststedsnavn.Name = "txtPoststedsnavn"
        Me.txtPoststedsnavn.OutputFormat = Nothing
        Me.txtPoststedsnavn.Size = New System.Drawing.SizeF(1.869444!, 0.1972222!)
        Me.txtPoststedsnavn.Text = "Poststedsnavn"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(0.8854167!, 0.1965278!)
        Me.Label1.Text = "Telefon"
        '
        'txtTlf1
        '
        Me.txtTlf1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf1.DataField = "Tlf1"
        Me.txtTlf1.DistinctField = Nothing
        Me.txtTlf1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTlf1.Location = CType(resources.GetObject("txtTlf1.Location"), System.Drawing.PointF)
        Me.txtTlf1.Name = "txtTlf1"
        Me.txtTlf1.OutputFormat = Nothing
        Me.txtTlf1.Size = New System.Drawing.SizeF(0.9847222!, 0.1965278!)
        Me.txtTlf1.Text = "Tlf1"
        '
        'txtTlf2
        '
        Me.txtTlf2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlf2.DataField = "Tlf2"
        Me.txtTlf2.DistinctField = Nothing
        Me.txtTlf2.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTlf2.Location = CType(resources.GetObject("txtTlf2.Location"), System.Drawing.PointF)
        Me.txtTlf2.Name = "txtTlf2"
        Me.txtTlf2.OutputFormat = Nothing
        Me.txtTlf2.Size = New System.Drawing.SizeF(0.9847222!, 0.1972222!)
        Me.txtTlf2.Text = "Tlf2"
        '
        'txtMobil
        '
        Me.txtMobil.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMobil.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMobil.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMobil.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtMobil.DataField = "Mobil"
        Me.txtMobil.DistinctField = Nothing
        Me.txtMobil.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtMobil.Location = CType(resources.GetObject("txtMobil.Location"), System.Drawing.PointF)
        Me.txtMobil.Name = "txtMobil"
        Me.txtMobil.OutputFormat = Nothing
        Me.txtMobil.Size = New System.Drawing.SizeF(0.9847222!, 0.1965278!)
        Me.txtMobil.Text = "Mobil"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.8854167!, 0.1972222!)
        Me.Label3.Text = "Telefax"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label4.Text = "Kontakt"
        '
        'txtKontakt
        '
        Me.txtKontakt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontakt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontakt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontakt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontakt.DataField = "Kontakt"
        Me.txtKontakt.DistinctField = Nothing
        Me.txtKontakt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKontakt.Location = CType(resources.GetObject("txtKontakt.Location"), System.Drawing.PointF)
        Me.txtKontakt.Name = "txtKontakt"
        Me.txtKontakt.OutputFormat = Nothing
        Me.txtKontakt.Size = New System.Drawing.SizeF(2.274306!, 0.1965278!)
        Me.txtKontakt.Text = "FNavn"
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.8854167!, 0.1965278!)
        Me.Label5.Text = "Mobil"
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label6.Text = "Tlf. privat"
        '
        'txtTlfPriv
        '
        Me.txtTlfPriv.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlfPriv.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlfPriv.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlfPriv.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtTlfPriv.DataField = "TlfPriv"
        Me.txtTlfPriv.DistinctField = Nothing
        Me.txtTlfPriv.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtTlfPriv.Location = CType(resources.GetObject("txtTlfPriv.Location"), System.Drawing.PointF)
        Me.txtTlfPriv.Name = "txtTlfPriv"
        Me.txtTlfPriv.OutputFormat = Nothing
        Me.txtTlfPriv.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)
        Me.txtTlfPriv.Text = "TlfPriv"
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
        Me.Line2.Y1 = 1.18125!
        Me.Line2.Y2 = 1.18125!
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label7})
        Me.PageHeader.Height = 0.4270833!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 14.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.MultiLine = False
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(6.889583!, 0.2951389!)
        Me.Label7.Text = "Kundeliste"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.Side, Me.Firma})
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
        Me.Line3.X1 = 0.09861111!
        Me.Line3.X2 = 6.988194!
        Me.Line3.Y1 = 0.0!
        Me.Line3.Y2 = 0.0!
        '
        'Side
        '
        Me.Side.Alignment = DataDynamics.ActiveReports.TextAlignment.Right
        Me.Side.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Side.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Side.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Side.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Side.DistinctField = Nothing
        Me.Side.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Side.Location = CType(resources.GetObject("Side.Location"), System.Drawing.PointF)
        Me.Side.Name = "Side"
        Me.Side.OutputFormat = Nothing
        Me.Side.Size = New System.Drawing.SizeF(1.279861!, 0.1965278!)
        Me.Side.Text = Nothing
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
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1})
        Me.GroupHeader1.Height = 0.1763889!
        Me.GroupHeader1.KeepTogether = True
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.09861111!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.09861111!
        Me.Line1.Y2 = 0.09861111!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.25!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_KundeList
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
        CType(Me.txtKundeNr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTlf1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTlf2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtMobil, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKontakt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtTlfPriv, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Side, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
