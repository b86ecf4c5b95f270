Partial Class rpt_FaktLogg
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing
    Private Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private Label2 As DataDynamics.ActiveReports.Label = Nothing
    Private Line1 As DataDynamics.ActiveReports.Line = Nothing
    Public txtSelektering As DataDynamics.ActiveReports.TextBox = Nothing
    Private Label3 As DataDynamics.ActiveReports.Label = Nothing
    Private Label4 As DataDynamics.ActiveReports.Label = Nothing
    Private Label5 As DataDynamics.ActiveReports.Label = Nothing
    Private Label6 As DataDynamics.ActiveReports.Label = Nothing
    Private Label7 As DataDynamics.ActiveReports.Label = Nothing
    Private Label8 As DataDynamics.ActiveReports.Label = Nothing
    Private Label9 As DataDynamics.ActiveReports.Label = Nothing
    Private Line3 As DataDynamics.ActiveReports.Line = Nothing
    Private txtNo As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtNavn As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtForfall As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtHon As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtRest As DataDynamics.ActiveReports.TextBox = Nothing
    Private chkBetalt As DataDynamics.ActiveReports.CheckBox = Nothing
    Private txtHonSum As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtRestSum As DataDynamics.ActiveReports.TextBox = Nothing
    Private Line4 As DataDynamics.ActiveReports.Line = Nothing
    Private Label10 As DataDynamics.ActiveReports.Label = Nothing
    Private Line2 As DataDynamics.ActiveReports.Line = Nothing
    Private SideNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtFirma As DataDynamics.ActiveReports.TextBox = Nothing

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    
    Private Sub InitializeComponent()
    	Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_FaktLogg))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNo = New DataDynamics.ActiveReports.TextBox
        Me.txtNavn = New DataDynamics.ActiveReports.TextBox
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtForfall = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.txtRest = New DataDynamics.ActiveReports.TextBox
        Me.chkBetalt = New DataDynamics.ActiveReports.CheckBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.txtSelektering = New DataDynamics.ActiveReports.TextBox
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
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.txtHonSum = New DataDynamics.ActiveReports.TextBox
        Me.txtRestSum = New DataDynamics.ActiveReports.TextBox
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Label10 = New DataDynamics.ActiveReports.Label
        CType(Me.txtNo,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtNavn,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtDato,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtForfall,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtHon,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtRest,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.chkBetalt,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtSelektering,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.SideNr,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtFirma,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtHonSum,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.txtRestSum,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).BeginInit
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNo, Me.txtNavn, Me.txtDato, Me.txtForfall, Me.txtHon, Me.txtRest, Me.chkBetalt})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = true
        Me.Detail.Name = "Detail"
        '
        'txtNo
        '
        Me.txtNo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNo.DataField = "Nr"
        Me.txtNo.DistinctField = Nothing
        Me.txtNo.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtNo.Location = CType(resources.GetObject("txtNo.Location"),System.Drawing.PointF)
        Me.txtNo.Name = "txtNo"
        Me.txtNo.OutputFormat = Nothing
        Me.txtNo.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.txtNo.Text = Nothing
        '
        'txtNavn
        '
        Me.txtNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.DataField = "Firma"
        Me.txtNavn.DistinctField = Nothing
        Me.txtNavn.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtNavn.Location = CType(resources.GetObject("txtNavn.Location"),System.Drawing.PointF)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.OutputFormat = Nothing
        Me.txtNavn.Size = New System.Drawing.SizeF(2.75625!, 0.1965278!)
        Me.txtNavn.Text = Nothing
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtDato.DataField = "Dato"
        Me.txtDato.DistinctField = Nothing
        Me.txtDato.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"),System.Drawing.PointF)
        Me.txtDato.Name = "txtDato"
        Me.txtDato.OutputFormat = "Short Date"
        Me.txtDato.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtDato.Text = Nothing
        '
        'txtForfall
        '
        Me.txtForfall.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtForfall.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtForfall.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtForfall.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtForfall.DataField = "Forfall"
        Me.txtForfall.DistinctField = Nothing
        Me.txtForfall.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtForfall.Location = CType(resources.GetObject("txtForfall.Location"),System.Drawing.PointF)
        Me.txtForfall.Name = "txtForfall"
        Me.txtForfall.OutputFormat = "Short Date"
        Me.txtForfall.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtForfall.Text = Nothing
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
        Me.txtHon.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"),System.Drawing.PointF)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.OutputFormat = "#,##0.00"
        Me.txtHon.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtHon.Text = Nothing
        '
        'txtRest
        '
        Me.txtRest.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtRest.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRest.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRest.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRest.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRest.DataField = "Restbel"
        Me.txtRest.DistinctField = Nothing
        Me.txtRest.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtRest.Location = CType(resources.GetObject("txtRest.Location"),System.Drawing.PointF)
        Me.txtRest.Name = "txtRest"
        Me.txtRest.OutputFormat = "#,##0.00"
        Me.txtRest.Size = New System.Drawing.SizeF(0.6895834!, 0.1965278!)
        Me.txtRest.Text = Nothing
        '
        'chkBetalt
        '
        Me.chkBetalt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkBetalt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkBetalt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkBetalt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.chkBetalt.DataField = "Betalt"
        Me.chkBetalt.Font = New System.Drawing.Font("Arial", 10!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.chkBetalt.Location = CType(resources.GetObject("chkBetalt.Location"),System.Drawing.PointF)
        Me.chkBetalt.Name = "chkBetalt"
        Me.chkBetalt.Size = New System.Drawing.SizeF(0.375!, 0.1875!)
        Me.chkBetalt.Text = ""
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.Line1, Me.txtSelektering})
        Me.PageHeader.Height = 0.7916667!
        Me.PageHeader.Name = "PageHeader"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 14!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"),System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(6.889583!, 0.2951389!)
        Me.Label1.Text = "Fakturalogg"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"),System.Drawing.PointF)
        Me.Label2.MultiLine = false
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label2.Text = "Selektering"
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.09861111!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.7875!
        Me.Line1.Y2 = 0.7875!
        '
        'txtSelektering
        '
        Me.txtSelektering.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSelektering.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSelektering.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSelektering.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSelektering.DistinctField = Nothing
        Me.txtSelektering.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtSelektering.Location = CType(resources.GetObject("txtSelektering.Location"),System.Drawing.PointF)
        Me.txtSelektering.Name = "txtSelektering"
        Me.txtSelektering.OutputFormat = Nothing
        Me.txtSelektering.Size = New System.Drawing.SizeF(6.102083!, 0.1965278!)
        Me.txtSelektering.Text = Nothing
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
        Me.Line2.LineWeight = 1!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.09861111!
        Me.Line2.X2 = 6.988194!
        Me.Line2.Y1 = 0!
        Me.Line2.Y2 = 0!
        '
        'SideNr
        '
        Me.SideNr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.SideNr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.SideNr.DistinctField = Nothing
        Me.SideNr.Font = New System.Drawing.Font("Arial", 8!)
        Me.SideNr.Location = CType(resources.GetObject("SideNr.Location"),System.Drawing.PointF)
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
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8!)
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"),System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(3.149306!, 0.1965278!)
        Me.txtFirma.Text = "Field1"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Label9, Me.Line3})
        Me.GroupHeader1.Height = 0.2423611!
        Me.GroupHeader1.KeepTogether = true
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"),System.Drawing.PointF)
        Me.Label3.MultiLine = false
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(0.5902778!, 0.1965278!)
        Me.Label3.Text = "Nummer"
        '
        'Label4
        '
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"),System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(2.75625!, 0.1965278!)
        Me.Label4.Text = "Navn"
        '
        'Label5
        '
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"),System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label5.Text = "Dato"
        '
        'Label6
        '
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"),System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label6.Text = "Forfall"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"),System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label7.Text = "Beløp"
        '
        'Label8
        '
        Me.Label8.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"),System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.6895834!, 0.1965278!)
        Me.Label8.Text = "Restbeløp"
        '
        'Label9
        '
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 8!)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"),System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.Label9.Text = "Betalt"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.07874014!
        Me.Line3.X2 = 6.968326!
        Me.Line3.Y1 = 0.2362205!
        Me.Line3.Y2 = 0.2362205!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtHonSum, Me.txtRestSum, Me.Line4, Me.Label10})
        Me.GroupFooter1.Height = 0.3847222!
        Me.GroupFooter1.KeepTogether = true
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'txtHonSum
        '
        Me.txtHonSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtHonSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHonSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHonSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHonSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtHonSum.DataField = "Hon"
        Me.txtHonSum.DistinctField = Nothing
        Me.txtHonSum.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.txtHonSum.Location = CType(resources.GetObject("txtHonSum.Location"),System.Drawing.PointF)
        Me.txtHonSum.Name = "txtHonSum"
        Me.txtHonSum.OutputFormat = "#,##0.00"
        Me.txtHonSum.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.txtHonSum.SummaryGroup = "GroupHeader1"
        Me.txtHonSum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtHonSum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtHonSum.Text = Nothing
        '
        'txtRestSum
        '
        Me.txtRestSum.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtRestSum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRestSum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRestSum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRestSum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtRestSum.DataField = "Restbel"
        Me.txtRestSum.DistinctField = Nothing
        Me.txtRestSum.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.txtRestSum.Location = CType(resources.GetObject("txtRestSum.Location"),System.Drawing.PointF)
        Me.txtRestSum.Name = "txtRestSum"
        Me.txtRestSum.OutputFormat = "#,##0.00"
        Me.txtRestSum.Size = New System.Drawing.SizeF(0.6895834!, 0.1965278!)
        Me.txtRestSum.SummaryGroup = "GroupHeader1"
        Me.txtRestSum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.All
        Me.txtRestSum.SummaryType = DataDynamics.ActiveReports.SummaryType.SubTotal
        Me.txtRestSum.Text = Nothing
        '
        'Line4
        '
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineWeight = 1!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.09861111!
        Me.Line4.X2 = 6.988194!
        Me.Line4.Y1 = 0!
        Me.Line4.Y2 = 0!
        '
        'Label10
        '
        Me.Label10.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label10.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Bold)
        Me.Label10.HyperLink = Nothing
        Me.Label10.Location = CType(resources.GetObject("Label10.Location"),System.Drawing.PointF)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
        Me.Label10.Text = "Sum"
        '
        'rpt_FaktLogg
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "Select * from ", 30)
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
        CType(Me.txtNo,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtNavn,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtDato,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtForfall,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtHon,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtRest,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.chkBetalt,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtSelektering,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.SideNr,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtFirma,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label3,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label4,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label5,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label6,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label7,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label8,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label9,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtHonSum,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.txtRestSum,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.Label10,System.ComponentModel.ISupportInitialize).EndInit

End Sub
End Class
