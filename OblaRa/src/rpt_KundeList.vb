''' <summary>
''' Lists contacts with their postal place names by binding an OLE DB query at report start, and
''' stamps every page footer with a company name and page number.
''' </summary>
Public Class rpt_KundeList
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub rpt_KundeList_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource


        Prn.SettPrinter2(Me, "rptStandard", False)

        ds.ConnectionString = ConStr
        ' The LEFT JOIN keeps contacts whose postal code has no PostNr match, just without a place
        ' name; rows sort by customer number, then company.
        ds.SQL = "SELECT Kontakt.KundeNr, Kontakt.Firma, Kontakt.Kontakt, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.EPost, Kontakt.Tlf1, Kontakt.Tlf2, Kontakt.Mobil, Kontakt.TlfPriv FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr ORDER BY Kontakt.KundeNr, Kontakt.Firma;"
        DataSource = ds
    End Sub

    Private Sub PageFooter_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        Side.Text = "Side " & PageNumber
    End Sub

    Private Sub Detail_Format(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Detail.Format
    End Sub
End Class
