' Extends an ActiveReports report with a text box field, a public Long and Short, two Doubles and
' a Boolean.
Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private SideNr As DataDynamics.ActiveReports.TextBox
    Public TSkjemaID As Long
    Public OrdreStatus As Short
    Private MvaHon As Double
    Private NonMvaHon As Double
    Private HarRabatt As Boolean
End Class
