Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        SideNr = Nothing
        MvaHon = 0
        NonMvaHon = 0
        HarRabatt = False
        InitializeComponent()
    End Sub

#Region "ActiveReport Designer generated code"

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing
    Private WithEvents ds As DataDynamics.ActiveReports.DataMembers.DataDynamic = Nothing
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label41 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label42 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents txtNo As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtDato As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents SubReport As DataDynamics.ActiveReports.SubReport = Nothing
    Private WithEvents Label45 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label46 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label47 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label48 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label49 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line = Nothing
    Private WithEvents txtVareNr As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtTekst As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtAnt As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtPris As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents txtHon As DataDynamics.ActiveReports.TextBox = Nothing
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line = Nothing
    Private WithEvents Sum As DataDynamics.ActiveReports.Line = Nothing
    Private WithEvents txtTotalsum As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtMvaSum As DataDynamics.ActiveReports.TextBox
    Private WithEvents lblmva As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label = Nothing
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line = Nothing
    Friend WithEvents SubReport2 As DataDynamics.ActiveReports.SubReport
    Friend WithEvents txtID As DataDynamics.ActiveReports.TextBox
    Friend WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Friend WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Friend WithEvents lbl29 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann18 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl2 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann17 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl3 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann16 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl4 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann15 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl5 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl6 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann13 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl7 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann12 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl8 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann11 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl9 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann21 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl10 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann22 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl11 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann23 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl12 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann24 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl13 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann25 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl14 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann26 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl15 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann27 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl16 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann28 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl32 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann48 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl31 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann47 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl30 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann46 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl1 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann45 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl28 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann44 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl27 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann43 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl26 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann42 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl25 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann41 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl24 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann31 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl23 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann32 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl22 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann33 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl21 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann34 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl20 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann35 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl19 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann36 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl18 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann37 As DataDynamics.ActiveReports.Picture
    Friend WithEvents lbl17 As DataDynamics.ActiveReports.Label
    Friend WithEvents Tann38 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Picture2 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label33 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture3 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label34 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture4 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label35 As DataDynamics.ActiveReports.Label
#End Region

End Class
