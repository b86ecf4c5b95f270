''' <summary>
''' The invoice of rpt_Faktura without its payment slip (the page footer), for plain paper
''' (mod_Faktura.PrintFaktura2). FaktID must be set before the report runs.
''' </summary>
Public Class rpt_Faktura2
    Inherits rpt_Faktura

    Private Sub rpt_Faktura2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Sections("PageFooter").Visible = False
    End Sub

End Class
