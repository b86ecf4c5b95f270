Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "Diccionario"


    Friend WithEvents Picture5 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label36 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture6 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label37 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture7 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label38 As DataDynamics.ActiveReports.Label
    Friend WithEvents Label39 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture8 As DataDynamics.ActiveReports.Picture
    Friend WithEvents Label40 As DataDynamics.ActiveReports.Label
    Friend WithEvents Picture9 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I38 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F17 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F16 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F15 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F13 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F12 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F11 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F21 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F22 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F23 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F24 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F25 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F26 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F27 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F28 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F31 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F32 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F33 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F34 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F35 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F36 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F37 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F38 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F48 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F47 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F46 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F45 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F44 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F43 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F42 As DataDynamics.ActiveReports.Picture
    Friend WithEvents F41 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K18 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K17 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K16 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K15 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K13 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K12 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K11 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K21 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K22 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K23 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K24 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K25 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K26 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K27 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K28 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K48 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K47 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K46 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K45 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K44 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K43 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K42 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K41 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K31 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K32 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K33 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K34 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K35 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K36 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K37 As DataDynamics.ActiveReports.Picture
    Friend WithEvents K38 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I18 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I17 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I16 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I15 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I14 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I13 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I12 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I11 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I21 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I22 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I23 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I24 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I25 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I26 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I27 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I28 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I31 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I32 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I33 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I34 As DataDynamics.ActiveReports.Picture
    Friend WithEvents I35 As DataDynamics.ActiveReports.Picture

#End Region

End Class
