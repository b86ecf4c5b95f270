''' <summary>
''' Builds an ActiveReports journal listing for one customer over a date range. The caller must set
''' KID, Fra and Til before the report runs, because ReportStart uses them to build the OleDB query
''' and PageHeader uses them for its text. Rows come back ordered by date, then ID.
''' </summary>
Public Class rpt_Journal
	
    Public KID As Long
    Public Fra As Date
    Public Til As Date
	
	
	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtFirma.Text = Firm.Navn
        txtSidenr.Text = "Side " & PageNumber
	End Sub
	
    Private Sub rpt_Journal_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim ss As DataDynamics.ActiveReports.DataSources.OleDBDataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource

        Prn.SettPrinter2(Me, "rptStandard", False)

        Try
            ss.ConnectionString = ConStr

            ' LinjeSum is Hon plus MvaBel for each row. Rows are kept when their code is in the
            ' fixed list or equals oKodeTekst, and when they are not deleted. Between includes
            ' both Fra and Til.
            ss.SQL = "SELECT Journal.*, Hon + MvaBel AS LinjeSum" & _
                " FROM Journal" & _
                " WHERE ((((Journal.Kode) IN(1010,1015,1020,1030,1040,3100,3110,3120)) OR ((Journal.Kode)=" & oKodeTekst & "))" & _
                " AND ((Journal.Slettet)=0) AND ((Journal.KID)=" & KID & ") AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & "))" & _
                " ORDER BY Journal.Dato, Journal.ID"

            Me.DataSource = ss

        Catch ex As Exception
            ' On failure the full exception is shown and DataSource is never assigned.
            MessageBox.Show(ex.ToString(), "", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Hand)
        End Try
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        txtKunde.Text = Kunde.KundeNavnAvID(KID)
        txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til)
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' A zero fee prints as blank instead of 0.
        If BNum(txtHon.Text) = 0.0# Then
            txtHon.Text = ""
        End If
    End Sub
End Class
