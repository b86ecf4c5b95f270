Partial Public Class rpt_Kundeinfo2
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private txtKunde1 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtKunde2 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtKunde3 As DataDynamics.ActiveReports.TextBox = Nothing
    Private txtKunde4 As DataDynamics.ActiveReports.TextBox = Nothing
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Kundeinfo2))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtKunde1 = New DataDynamics.ActiveReports.TextBox
        Me.txtKunde2 = New DataDynamics.ActiveReports.TextBox
        Me.txtKunde3 = New DataDynamics.ActiveReports.TextBox
        Me.txtKunde4 = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde1, Me.txtKunde2, Me.txtKunde3, Me.txtKunde4})
        Me.Detail.Height = 0.8229167!
        Me.Detail.KeepTogether = True
        Me.Detail.Name = "Detail"
        '
        'txtKunde1
        '
        Me.txtKunde1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.DistinctField = Nothing
        Me.txtKunde1.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKunde1.Location = CType(resources.GetObject("txtKunde1.Location"), System.Drawing.PointF)
        Me.txtKunde1.Name = "txtKunde1"
        Me.txtKunde1.OutputFormat = Nothing
        Me.txtKunde1.Size = New System.Drawing.SizeF(3.247917!, 0.1965278!)
        Me.txtKunde1.Text = Nothing
        '
        'txtKunde2
        '
        Me.txtKunde2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.DistinctField = Nothing
        Me.txtKunde2.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKunde2.Location = CType(resources.GetObject("txtKunde2.Location"), System.Drawing.PointF)
        Me.txtKunde2.Name = "txtKunde2"
        Me.txtKunde2.OutputFormat = Nothing
        Me.txtKunde2.Size = New System.Drawing.SizeF(3.247917!, 0.1972222!)
        Me.txtKunde2.Text = Nothing
        '
        'txtKunde3
        '
        Me.txtKunde3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.DistinctField = Nothing
        Me.txtKunde3.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKunde3.Location = CType(resources.GetObject("txtKunde3.Location"), System.Drawing.PointF)
        Me.txtKunde3.Name = "txtKunde3"
        Me.txtKunde3.OutputFormat = Nothing
        Me.txtKunde3.Size = New System.Drawing.SizeF(3.247917!, 0.1965278!)
        Me.txtKunde3.Text = Nothing
        '
        'txtKunde4
        '
        Me.txtKunde4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.DistinctField = Nothing
        Me.txtKunde4.Font = New System.Drawing.Font("Arial", 10.0!)
        Me.txtKunde4.Location = CType(resources.GetObject("txtKunde4.Location"), System.Drawing.PointF)
        Me.txtKunde4.Name = "txtKunde4"
        Me.txtKunde4.OutputFormat = Nothing
        Me.txtKunde4.Size = New System.Drawing.SizeF(3.247917!, 0.1972222!)
        Me.txtKunde4.Text = Nothing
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
        'rpt_Kundeinfo2
        '
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 3.472222!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
