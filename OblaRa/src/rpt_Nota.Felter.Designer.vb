Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Friend WithEvents I36 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I37 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F18 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I48 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I47 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I46 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I45 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I44 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I43 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I42 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I41 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Line4 As DataDynamics.ActiveReports.Line
    Friend WithEvents Label32 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture1 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label4 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtPasient As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox2 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents TextBox3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtMvaSats As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtNotaTekst As DataDynamics.ActiveReports.TextBox
    Friend WithEvents chkMva As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents txtMva As DataDynamics.ActiveReports.TextBox
    Friend WithEvents Label6 As DataDynamics.ActiveReports.Label
    Friend WithEvents txtArbeid As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtDekl As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox4 As DataDynamics.ActiveReports.TextBox
    Friend WithEvents TextBox5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents txtRef As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label8 As DataDynamics.ActiveReports.Label
    Private WithEvents txtKundenr As DataDynamics.ActiveReports.TextBox
    Friend WithEvents imgNDC As DataDynamics.ActiveReports.Picture
    Friend WithEvents txtFarge As DataDynamics.ActiveReports.TextBox
    Friend WithEvents txtUtskdato As DataDynamics.ActiveReports.TextBox
End Class
