Partial Class rpt_Inkasso

	Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
	Private lblOverskrift As DataDynamics.ActiveReports.Label
	Private C1 As DataDynamics.ActiveReports.TextBox
	Private C2 As DataDynamics.ActiveReports.TextBox
	Private C3 As DataDynamics.ActiveReports.TextBox
	Private C4 As DataDynamics.ActiveReports.TextBox
	Private C5 As DataDynamics.ActiveReports.TextBox
	Private Label41 As DataDynamics.ActiveReports.Label
	Private txtDato As DataDynamics.ActiveReports.TextBox
	Private txtForfall As DataDynamics.ActiveReports.TextBox
	Private Label43 As DataDynamics.ActiveReports.Label
	Private txtFirma As DataDynamics.ActiveReports.TextBox
	Private txtAdr1 As DataDynamics.ActiveReports.TextBox
	Private txtAdr2 As DataDynamics.ActiveReports.TextBox
	Private txtPost As DataDynamics.ActiveReports.TextBox
	Private txtPoststedsnavn As DataDynamics.ActiveReports.TextBox
	Private Label46 As DataDynamics.ActiveReports.Label
	Private Label49 As DataDynamics.ActiveReports.Label
	Private Line1 As DataDynamics.ActiveReports.Line
	Private txtTekst As DataDynamics.ActiveReports.TextBox
	Private txtHon As DataDynamics.ActiveReports.TextBox
	Private Line2 As DataDynamics.ActiveReports.Line
	Private Sum As DataDynamics.ActiveReports.TextBox
	Private Label50 As DataDynamics.ActiveReports.Label
	Private Field2 As DataDynamics.ActiveReports.TextBox
	Private Field3 As DataDynamics.ActiveReports.TextBox
	Private Label52 As DataDynamics.ActiveReports.Label
	Private C12 As DataDynamics.ActiveReports.TextBox
	Private C22 As DataDynamics.ActiveReports.TextBox
	Private C32 As DataDynamics.ActiveReports.TextBox
	Private C42 As DataDynamics.ActiveReports.TextBox
	Private Field10 As DataDynamics.ActiveReports.TextBox
	Private Field11 As DataDynamics.ActiveReports.TextBox
	Private Field12 As DataDynamics.ActiveReports.TextBox
	Private Field13 As DataDynamics.ActiveReports.TextBox
	Private Field14 As DataDynamics.ActiveReports.TextBox
	Private Ore As DataDynamics.ActiveReports.TextBox
	Private Kr As DataDynamics.ActiveReports.TextBox
	Private Konto As DataDynamics.ActiveReports.TextBox
	Private Field15 As DataDynamics.ActiveReports.TextBox
	Private Kroner As DataDynamics.ActiveReports.TextBox
    Private txtOcr As DataDynamics.ActiveReports.TextBox
    Public FaktID As Long
    Public KID As Long
    Public PurreStatus As Integer
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Inkasso))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtTekst = New DataDynamics.ActiveReports.TextBox
        Me.txtHon = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.lblOverskrift = New DataDynamics.ActiveReports.Label
        Me.C1 = New DataDynamics.ActiveReports.TextBox
        Me.C2 = New DataDynamics.ActiveReports.TextBox
        Me.C3 = New DataDynamics.ActiveReports.TextBox
        Me.C4 = New DataDynamics.ActiveReports.TextBox
        Me.C5 = New DataDynamics.ActiveReports.TextBox
        Me.Label41 = New DataDynamics.ActiveReports.Label
        Me.txtDato = New DataDynamics.ActiveReports.TextBox
        Me.txtForfall = New DataDynamics.ActiveReports.TextBox
        Me.Label43 = New DataDynamics.ActiveReports.Label
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr1 = New DataDynamics.ActiveReports.TextBox
        Me.txtAdr2 = New DataDynamics.ActiveReports.TextBox
        Me.txtPost = New DataDynamics.ActiveReports.TextBox
        Me.txtPoststedsnavn = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Label50 = New DataDynamics.ActiveReports.Label
        Me.Field2 = New DataDynamics.ActiveReports.TextBox
        Me.Field3 = New DataDynamics.ActiveReports.TextBox
        Me.Label52 = New DataDynamics.ActiveReports.Label
        Me.C12 = New DataDynamics.ActiveReports.TextBox
        Me.C22 = New DataDynamics.ActiveReports.TextBox
        Me.C32 = New DataDynamics.ActiveReports.TextBox
        Me.C42 = New DataDynamics.ActiveReports.TextBox
        Me.Field10 = New DataDynamics.ActiveReports.TextBox
        Me.Field11 = New DataDynamics.ActiveReports.TextBox
        Me.Field12 = New DataDynamics.ActiveReports.TextBox
        Me.Field13 = New DataDynamics.ActiveReports.TextBox
        Me.Field14 = New DataDynamics.ActiveReports.TextBox
        Me.Ore = New DataDynamics.ActiveReports.TextBox
        Me.Kr = New DataDynamics.ActiveReports.TextBox
        Me.Konto = New DataDynamics.ActiveReports.TextBox
        Me.Field15 = New DataDynamics.ActiveReports.TextBox
        Me.Kroner = New DataDynamics.ActiveReports.TextBox
        Me.txtOcr = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label46 = New DataDynamics.ActiveReports.Label
        Me.Label49 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Sum = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblOverskrift, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C22, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C32, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C42, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Ore, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Kroner, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtOcr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sum, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0

        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTekst, Me.txtHon})

        Me.Detail.Height = 0.1979167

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

        Me.txtTekst.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtTekst.Location = CType(resources.GetObject("txtTekst.Location"), System.Drawing.PointF)

        Me.txtTekst.Name = "txtTekst"

        Me.txtTekst.OutputFormat = Nothing

        Me.txtTekst.Size = New System.Drawing.SizeF(6.004167!, 0.1965278!)

        Me.txtTekst.Text = "Tekst"
        '
        'txtHon
        '
        Me.txtHon.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.txtHon.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtHon.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtHon.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtHon.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtHon.DataField = "Pris"

        Me.txtHon.DistinctField = Nothing

        Me.txtHon.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtHon.Location = CType(resources.GetObject("txtHon.Location"), System.Drawing.PointF)

        Me.txtHon.Name = "txtHon"

        Me.txtHon.OutputFormat = "#,##0.00"

        Me.txtHon.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)

        Me.txtHon.Text = "Hon"
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblOverskrift, Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.Label41, Me.txtDato, Me.txtForfall, Me.Label43, Me.txtFirma, Me.txtAdr1, Me.txtAdr2, Me.txtPost, Me.txtPoststedsnavn})

        Me.PageHeader.Height = 2.551389

        Me.PageHeader.Name = "PageHeader"
        '
        'lblOverskrift
        '
        Me.lblOverskrift.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.lblOverskrift.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.lblOverskrift.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.lblOverskrift.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.lblOverskrift.Font = New System.Drawing.Font("Arial", 14.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.lblOverskrift.HyperLink = Nothing

        Me.lblOverskrift.Location = CType(resources.GetObject("lblOverskrift.Location"), System.Drawing.PointF)

        Me.lblOverskrift.MultiLine = False

        Me.lblOverskrift.Name = "lblOverskrift"

        Me.lblOverskrift.Size = New System.Drawing.SizeF(1.96875!, 0.2951389!)

        Me.lblOverskrift.Text = "Inkasso"
        '
        'C1
        '
        Me.C1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C1.DistinctField = Nothing

        Me.C1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C1.Location = CType(resources.GetObject("C1.Location"), System.Drawing.PointF)

        Me.C1.Name = "C1"

        Me.C1.OutputFormat = Nothing

        Me.C1.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)

        Me.C1.Text = Nothing
        '
        'C2
        '
        Me.C2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C2.DistinctField = Nothing

        Me.C2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C2.Location = CType(resources.GetObject("C2.Location"), System.Drawing.PointF)

        Me.C2.Name = "C2"

        Me.C2.OutputFormat = Nothing

        Me.C2.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)

        Me.C2.Text = Nothing
        '
        'C3
        '
        Me.C3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C3.DistinctField = Nothing

        Me.C3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C3.Location = CType(resources.GetObject("C3.Location"), System.Drawing.PointF)

        Me.C3.Name = "C3"

        Me.C3.OutputFormat = Nothing

        Me.C3.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)

        Me.C3.Text = Nothing
        '
        'C4
        '
        Me.C4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C4.DistinctField = Nothing

        Me.C4.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C4.Location = CType(resources.GetObject("C4.Location"), System.Drawing.PointF)

        Me.C4.Name = "C4"

        Me.C4.OutputFormat = Nothing

        Me.C4.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)

        Me.C4.Text = Nothing
        '
        'C5
        '
        Me.C5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C5.DistinctField = Nothing

        Me.C5.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C5.Location = CType(resources.GetObject("C5.Location"), System.Drawing.PointF)

        Me.C5.Name = "C5"

        Me.C5.OutputFormat = Nothing

        Me.C5.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)

        Me.C5.Text = Nothing
        '
        'Label41
        '
        Me.Label41.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label41.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label41.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label41.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label41.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label41.HyperLink = Nothing

        Me.Label41.Location = CType(resources.GetObject("Label41.Location"), System.Drawing.PointF)

        Me.Label41.Name = "Label41"

        Me.Label41.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)

        Me.Label41.Text = "Dato"
        '
        'txtDato
        '
        Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtDato.DataField = "InkassoDato"

        Me.txtDato.DistinctField = Nothing

        Me.txtDato.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"), System.Drawing.PointF)

        Me.txtDato.Name = "txtDato"

        Me.txtDato.OutputFormat = "dd.MM.yyyy"

        Me.txtDato.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)

        Me.txtDato.Text = "Dato"
        '
        'txtForfall
        '
        Me.txtForfall.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtForfall.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtForfall.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtForfall.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtForfall.DataField = "InkassoForfall"

        Me.txtForfall.DistinctField = Nothing

        Me.txtForfall.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtForfall.Location = CType(resources.GetObject("txtForfall.Location"), System.Drawing.PointF)

        Me.txtForfall.Name = "txtForfall"

        Me.txtForfall.OutputFormat = "dd.MM.yyyy"

        Me.txtForfall.Size = New System.Drawing.SizeF(0.9840278!, 0.1972222!)

        Me.txtForfall.Text = "Forfall"
        '
        'Label43
        '
        Me.Label43.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label43.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label43.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label43.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label43.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label43.HyperLink = Nothing

        Me.Label43.Location = CType(resources.GetObject("Label43.Location"), System.Drawing.PointF)

        Me.Label43.Name = "Label43"

        Me.Label43.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)

        Me.Label43.Text = "Forfall"
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtFirma.DataField = "Firma"

        Me.txtFirma.DistinctField = Nothing

        Me.txtFirma.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)

        Me.txtFirma.Name = "txtFirma"

        Me.txtFirma.OutputFormat = Nothing

        Me.txtFirma.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)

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

        Me.txtAdr1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtAdr1.Location = CType(resources.GetObject("txtAdr1.Location"), System.Drawing.PointF)

        Me.txtAdr1.Name = "txtAdr1"

        Me.txtAdr1.OutputFormat = Nothing

        Me.txtAdr1.Size = New System.Drawing.SizeF(2.3625!, 0.1965278!)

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

        Me.txtAdr2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtAdr2.Location = CType(resources.GetObject("txtAdr2.Location"), System.Drawing.PointF)

        Me.txtAdr2.Name = "txtAdr2"

        Me.txtAdr2.OutputFormat = Nothing

        Me.txtAdr2.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)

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

        Me.txtPost.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtPost.Location = CType(resources.GetObject("txtPost.Location"), System.Drawing.PointF)

        Me.txtPost.Name = "txtPost"

        Me.txtPost.OutputFormat = Nothing

        Me.txtPost.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)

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

        Me.txtPoststedsnavn.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.txtPoststedsnavn.Location = CType(resources.GetObject("txtPoststedsnavn.Location"), System.Drawing.PointF)

        Me.txtPoststedsnavn.Name = "txtPoststedsnavn"

        Me.txtPoststedsnavn.OutputFormat = Nothing

        Me.txtPoststedsnavn.Size = New System.Drawing.SizeF(1.772222!, 0.1965278!)

        Me.txtPoststedsnavn.Text = "Poststedsnavn"
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label50, Me.Field2, Me.Field3, Me.Label52, Me.C12, Me.C22, Me.C32, Me.C42, Me.Field10, Me.Field11, Me.Field12, Me.Field13, Me.Field14, Me.Ore, Me.Kr, Me.Konto, Me.Field15, Me.Kroner, Me.txtOcr})

        Me.PageFooter.Height = 4.322222!

        Me.PageFooter.Name = "PageFooter"
        '
        'Label50
        '
        Me.Label50.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label50.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label50.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label50.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label50.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label50.HyperLink = Nothing

        Me.Label50.Location = CType(resources.GetObject("Label50.Location"), System.Drawing.PointF)

        Me.Label50.Name = "Label50"

        Me.Label50.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)

        Me.Label50.Text = "Dato"
        '
        'Field2
        '
        Me.Field2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field2.DataField = "InkassoDato"

        Me.Field2.DistinctField = Nothing

        Me.Field2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field2.Location = CType(resources.GetObject("Field2.Location"), System.Drawing.PointF)

        Me.Field2.Name = "Field2"

        Me.Field2.OutputFormat = "dd.MM.yyyy"

        Me.Field2.Size = New System.Drawing.SizeF(0.9847222!, 0.1965278!)

        Me.Field2.Text = "Dato"
        '
        'Field3
        '
        Me.Field3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field3.DataField = "InkassoForfall"

        Me.Field3.DistinctField = Nothing

        Me.Field3.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field3.Location = CType(resources.GetObject("Field3.Location"), System.Drawing.PointF)

        Me.Field3.Name = "Field3"

        Me.Field3.OutputFormat = "dd.MM.yyyy"

        Me.Field3.Size = New System.Drawing.SizeF(0.9847222!, 0.1972222!)

        Me.Field3.Text = "Forfall"
        '
        'Label52
        '
        Me.Label52.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label52.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label52.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label52.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label52.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label52.HyperLink = Nothing

        Me.Label52.Location = CType(resources.GetObject("Label52.Location"), System.Drawing.PointF)

        Me.Label52.Name = "Label52"

        Me.Label52.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)

        Me.Label52.Text = "Forfall"
        '
        'C12
        '
        Me.C12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C12.DistinctField = Nothing

        Me.C12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C12.Location = CType(resources.GetObject("C12.Location"), System.Drawing.PointF)

        Me.C12.Name = "C12"

        Me.C12.OutputFormat = Nothing

        Me.C12.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)

        Me.C12.Text = Nothing
        '
        'C22
        '
        Me.C22.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C22.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C22.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C22.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C22.DistinctField = Nothing

        Me.C22.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C22.Location = CType(resources.GetObject("C22.Location"), System.Drawing.PointF)

        Me.C22.Name = "C22"

        Me.C22.OutputFormat = Nothing

        Me.C22.Size = New System.Drawing.SizeF(2.3625!, 0.1965278!)

        Me.C22.Text = Nothing
        '
        'C32
        '
        Me.C32.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C32.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C32.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C32.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C32.DistinctField = Nothing

        Me.C32.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C32.Location = CType(resources.GetObject("C32.Location"), System.Drawing.PointF)

        Me.C32.Name = "C32"

        Me.C32.OutputFormat = Nothing

        Me.C32.Size = New System.Drawing.SizeF(2.3625!, 0.1972222!)

        Me.C32.Text = Nothing
        '
        'C42
        '
        Me.C42.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C42.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C42.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C42.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.C42.DistinctField = Nothing

        Me.C42.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.C42.Location = CType(resources.GetObject("C42.Location"), System.Drawing.PointF)

        Me.C42.Name = "C42"

        Me.C42.OutputFormat = Nothing

        Me.C42.Size = New System.Drawing.SizeF(2.3625!, 0.1965278!)

        Me.C42.Text = Nothing
        '
        'Field10
        '
        Me.Field10.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field10.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field10.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field10.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field10.DataField = "Firma"

        Me.Field10.DistinctField = Nothing

        Me.Field10.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field10.Location = CType(resources.GetObject("Field10.Location"), System.Drawing.PointF)

        Me.Field10.Name = "Field10"

        Me.Field10.OutputFormat = Nothing

        Me.Field10.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)

        Me.Field10.Text = "Firma"
        '
        'Field11
        '
        Me.Field11.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field11.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field11.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field11.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field11.DataField = "Adr1"

        Me.Field11.DistinctField = Nothing

        Me.Field11.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field11.Location = CType(resources.GetObject("Field11.Location"), System.Drawing.PointF)

        Me.Field11.Name = "Field11"

        Me.Field11.OutputFormat = Nothing

        Me.Field11.Size = New System.Drawing.SizeF(2.361805!, 0.1965278!)

        Me.Field11.Text = "Adr1"
        '
        'Field12
        '
        Me.Field12.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field12.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field12.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field12.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field12.DataField = "Adr2"

        Me.Field12.DistinctField = Nothing

        Me.Field12.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field12.Location = CType(resources.GetObject("Field12.Location"), System.Drawing.PointF)

        Me.Field12.Name = "Field12"

        Me.Field12.OutputFormat = Nothing

        Me.Field12.Size = New System.Drawing.SizeF(2.361805!, 0.1972222!)

        Me.Field12.Text = "Adr2"
        '
        'Field13
        '
        Me.Field13.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field13.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field13.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field13.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field13.DataField = "Post"

        Me.Field13.DistinctField = Nothing

        Me.Field13.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field13.Location = CType(resources.GetObject("Field13.Location"), System.Drawing.PointF)

        Me.Field13.Name = "Field13"

        Me.Field13.OutputFormat = Nothing

        Me.Field13.Size = New System.Drawing.SizeF(0.4916667!, 0.1965278!)

        Me.Field13.Text = "Post"
        '
        'Field14
        '
        Me.Field14.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field14.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field14.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field14.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field14.DataField = "Poststedsnavn"

        Me.Field14.DistinctField = Nothing

        Me.Field14.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field14.Location = CType(resources.GetObject("Field14.Location"), System.Drawing.PointF)

        Me.Field14.Name = "Field14"

        Me.Field14.OutputFormat = Nothing

        Me.Field14.Size = New System.Drawing.SizeF(1.771528!, 0.1965278!)

        Me.Field14.Text = "Poststedsnavn"
        '
        'Ore
        '
        Me.Ore.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Ore.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Ore.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Ore.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Ore.DistinctField = Nothing

        Me.Ore.Font = New System.Drawing.Font("OCR-B-10 BT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))

        Me.Ore.Location = CType(resources.GetObject("Ore.Location"), System.Drawing.PointF)

        Me.Ore.Name = "Ore"

        Me.Ore.OutputFormat = Nothing

        Me.Ore.Size = New System.Drawing.SizeF(0.2951389!, 0.1972222!)

        Me.Ore.Text = "00"
        '
        'Kr
        '
        Me.Kr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.Kr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kr.DistinctField = Nothing

        Me.Kr.Font = New System.Drawing.Font("OCR-B-10 BT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))

        Me.Kr.Location = CType(resources.GetObject("Kr.Location"), System.Drawing.PointF)

        Me.Kr.Name = "Kr"

        Me.Kr.OutputFormat = Nothing

        Me.Kr.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)

        Me.Kr.Text = "0"
        '
        'Konto
        '
        Me.Konto.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Konto.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Konto.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Konto.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Konto.DistinctField = Nothing

        Me.Konto.Font = New System.Drawing.Font("OCR-B-10 BT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))

        Me.Konto.Location = CType(resources.GetObject("Konto.Location"), System.Drawing.PointF)

        Me.Konto.Name = "Konto"

        Me.Konto.OutputFormat = Nothing

        Me.Konto.Size = New System.Drawing.SizeF(1.476389!, 0.1972222!)

        Me.Konto.Text = Nothing
        '
        'Field15
        '
        Me.Field15.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.Field15.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field15.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field15.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field15.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Field15.DataField = "InkassoForfall"

        Me.Field15.DistinctField = Nothing

        Me.Field15.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Field15.Location = CType(resources.GetObject("Field15.Location"), System.Drawing.PointF)

        Me.Field15.Name = "Field15"

        Me.Field15.OutputFormat = "dd.MM.yyyy"

        Me.Field15.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)

        Me.Field15.Text = "Forfall"
        '
        'Kroner
        '
        Me.Kroner.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.Kroner.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kroner.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kroner.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kroner.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Kroner.DistinctField = Nothing

        Me.Kroner.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Kroner.Location = CType(resources.GetObject("Kroner.Location"), System.Drawing.PointF)

        Me.Kroner.Name = "Kroner"

        Me.Kroner.OutputFormat = Nothing

        Me.Kroner.Size = New System.Drawing.SizeF(0.9847222!, 0.1965278!)

        Me.Kroner.Text = Nothing
        '
        'txtOcr
        '
        Me.txtOcr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.txtOcr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtOcr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtOcr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtOcr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.txtOcr.DataField = "Ocr"

        Me.txtOcr.DistinctField = Nothing

        Me.txtOcr.Font = New System.Drawing.Font("OCR-B-10 BT", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))

        Me.txtOcr.Location = CType(resources.GetObject("txtOcr.Location"), System.Drawing.PointF)

        Me.txtOcr.Name = "txtOcr"

        Me.txtOcr.OutputFormat = Nothing

        Me.txtOcr.Size = New System.Drawing.SizeF(2.038889!, 0.1972222!)

        Me.txtOcr.Text = Nothing
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label46, Me.Label49, Me.Line1})

        Me.GroupHeader1.Height = 0.25!

        Me.GroupHeader1.KeepTogether = True

        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label46
        '
        Me.Label46.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label46.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label46.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label46.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label46.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label46.HyperLink = Nothing

        Me.Label46.Location = CType(resources.GetObject("Label46.Location"), System.Drawing.PointF)

        Me.Label46.Name = "Label46"

        Me.Label46.Size = New System.Drawing.SizeF(6.004167!, 0.1965278!)

        Me.Label46.Text = "Spesifisert tekst"
        '
        'Label49
        '
        Me.Label49.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.Label49.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label49.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label49.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label49.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Label49.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Label49.HyperLink = Nothing

        Me.Label49.Location = CType(resources.GetObject("Label49.Location"), System.Drawing.PointF)

        Me.Label49.Name = "Label49"

        Me.Label49.Size = New System.Drawing.SizeF(0.8861111!, 0.1965278!)

        Me.Label49.Text = "Sum"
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

        Me.Line1.Y1 = 0.1965278!

        Me.Line1.Y2 = 0.1965278!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.Sum})

        Me.GroupFooter1.Height = 0.3125!

        Me.GroupFooter1.KeepTogether = True

        Me.GroupFooter1.Name = "GroupFooter1"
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
        'Sum
        '
        Me.Sum.Alignment = DataDynamics.ActiveReports.TextAlignment.Center

        Me.Sum.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Sum.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Sum.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Sum.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None

        Me.Sum.DataField = "Pris"

        Me.Sum.DistinctField = Nothing

        Me.Sum.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))

        Me.Sum.Location = CType(resources.GetObject("Sum.Location"), System.Drawing.PointF)

        Me.Sum.Name = "Sum"

        Me.Sum.OutputFormat = "#,##0.00"

        Me.Sum.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)

        Me.Sum.SummaryGroup = "GroupHeader1"

        Me.Sum.SummaryRunning = DataDynamics.ActiveReports.SummaryRunning.Group

        Me.Sum.SummaryType = DataDynamics.ActiveReports.SummaryType.GrandTotal

        Me.Sum.Text = Nothing
        '
        'rpt_Inkasso
        '
        Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "", 30)

        Me.PageSettings.Margins.Bottom = 0.0!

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

        CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtHon, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblOverskrift, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtForfall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtAdr2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPost, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPoststedsnavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label50, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label52, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Ore, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Konto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Kroner, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtOcr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label46, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label49, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sum, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
End Class
