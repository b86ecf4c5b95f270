' Stand-in for DDCssLib.StyleSheetRule (ActiveReports' style-sheet library, not to be had here):
' a named CSS-like style rule as the report designers add it to a report's StyleSheet.
Namespace DDCssLib

    Public Class StyleSheetRule
        Public Property CssText As String
        Public Property Name As String
        Public Property BaseName As String

        Public Sub New(ByVal cssText As String, ByVal name As String, Optional ByVal baseName As String = "")
            Me.CssText = cssText
            Me.Name = name
            Me.BaseName = baseName
        End Sub

        Public Overrides Function ToString() As String
            Return Name
        End Function
    End Class

End Namespace
