Partial Public Class rpt_FirmaInfo
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private C1 As DataDynamics.ActiveReports.TextBox
    Private C2 As DataDynamics.ActiveReports.TextBox
    Private C3 As DataDynamics.ActiveReports.TextBox
    Private C4 As DataDynamics.ActiveReports.TextBox
    Private C5 As DataDynamics.ActiveReports.TextBox
    Private imgLogo As DataDynamics.ActiveReports.Picture
    Private C6 As DataDynamics.ActiveReports.TextBox
    Public ID As Long
    Private Diskfile As String

#Region "ActiveReports Designer generated code"
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_FirmaInfo))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.C1 = New DataDynamics.ActiveReports.TextBox
        Me.C2 = New DataDynamics.ActiveReports.TextBox
        Me.C3 = New DataDynamics.ActiveReports.TextBox
        Me.C4 = New DataDynamics.ActiveReports.TextBox
        Me.C5 = New DataDynamics.ActiveReports.TextBox
        Me.imgLogo = New DataDynamics.ActiveReports.Picture
        Me.C6 = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C6, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.imgLogo, Me.C6})
        Me.Detail.Height = 1.180556!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'C1
        '
        Me.C1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.DistinctField = Nothing
        Me.C1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.C1.Location = CType(resources.GetObject("C1.Location"), System.Drawing.PointF)
        Me.C1.Name = "C1"
        Me.C1.OutputFormat = Nothing
        Me.C1.Size = New System.Drawing.SizeF(3.346528!, 0.1965278!)
        Me.C1.Text = Nothing
        '
        'C2
        '
        Me.C2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.DistinctField = Nothing
        Me.C2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.C2.Location = CType(resources.GetObject("C2.Location"), System.Drawing.PointF)
        Me.C2.Name = "C2"
        Me.C2.OutputFormat = Nothing
        Me.C2.Size = New System.Drawing.SizeF(3.346528!, 0.1972222!)
        Me.C2.Text = Nothing
        '
        'C3
        '
        Me.C3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.DistinctField = Nothing
        Me.C3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.C3.Location = CType(resources.GetObject("C3.Location"), System.Drawing.PointF)
        Me.C3.Name = "C3"
        Me.C3.OutputFormat = Nothing
        Me.C3.Size = New System.Drawing.SizeF(3.346528!, 0.1965278!)
        Me.C3.Text = Nothing
        '
        'C4
        '
        Me.C4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.DistinctField = Nothing
        Me.C4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.C4.Location = CType(resources.GetObject("C4.Location"), System.Drawing.PointF)
        Me.C4.Name = "C4"
        Me.C4.OutputFormat = Nothing
        Me.C4.Size = New System.Drawing.SizeF(3.346528!, 0.1972222!)
        Me.C4.Text = Nothing
        '
        'C5
        '
        Me.C5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.DistinctField = Nothing
        Me.C5.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.C5.Location = CType(resources.GetObject("C5.Location"), System.Drawing.PointF)
        Me.C5.Name = "C5"
        Me.C5.OutputFormat = Nothing
        Me.C5.Size = New System.Drawing.SizeF(3.346528!, 0.1965278!)
        Me.C5.Text = Nothing
        '
        'imgLogo
        '
        Me.imgLogo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Image = Nothing
        Me.imgLogo.ImageData = Nothing
        Me.imgLogo.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.imgLogo.LineWeight = 0.0!
        Me.imgLogo.Location = CType(resources.GetObject("imgLogo.Location"), System.Drawing.PointF)
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.Size = New System.Drawing.SizeF(1.181102!, 1.181102!)
        Me.imgLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Zoom
        '
        'C6
        '
        Me.C6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.DistinctField = Nothing
        Me.C6.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.C6.Location = CType(resources.GetObject("C6.Location"), System.Drawing.PointF)
        Me.C6.Name = "C6"
        Me.C6.OutputFormat = Nothing
        Me.C6.Size = New System.Drawing.SizeF(3.346528!, 0.1965278!)
        Me.C6.Text = Nothing
        '
        'PageHeader
        '
        Me.PageHeader.Height = 0.0!
        Me.PageHeader.Name = "PageHeader"
        '
        'PageFooter
        '
        Me.PageFooter.Height = 0.0!
        Me.PageFooter.Name = "PageFooter"
        '
        'rpt_FirmaInfo
        '
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 4.65625!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C6, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
#End Region
End Class
