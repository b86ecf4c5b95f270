''' <summary>
''' Builds a report of Avvik rows joined with their job, type, contact and worker over a date range,
''' for one customer ID or for all. The caller sets KID, Fra and Til before the report runs.
''' ReportStart turns these fields into an OleDb SQL query and binds it as the data source. The
''' header and footer Format events then print the period, the customer, the firm name and the page
''' number.
''' </summary>
Public Class rpt_Avvik_Kunde
    Public KID As Long
    Public Fra As Date
    Public Til As Date

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        SideNr.Text = "Side " & PageNumber
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' Both period ends are shown, matching the inclusive BETWEEN filter in the query.
        txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til)

        ' KID 0 means every customer, so no name lookup is done.
        If KID = 0 Then
            txtAnsatt.Text = "<Alle>"
        Else
            txtAnsatt.Text = Kunde.KundeNavnAvID(KID)
        End If
    End Sub

    Private Sub rpt_Avvik_Kunde_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource


        Prn.SettPrinter2(Me, "rptStandard", False)

        Try
            ds.ConnectionString = ConStr
            ' For all customers, each row is bound to Kontakt.Firma so rows can be told apart, and
            ' only rows with Avvik.KID above 0 are kept.
            If KID = 0 Then ' All
                Label5.Text = "Kunde"
                txtFirma.DataField = "Firma"
                ds.SQL = "SELECT TSkjema.JobbNr, TSkjema.Arbeid, AvvikType.Tekst, Avvik.Dato, Avvik.Tiltak, Worker.Navn, Avvik.Hon, Avvik.Timer, Avvik.KID, Kontakt.Firma " & _
                    "FROM TSkjema INNER JOIN Avvik ON TSkjema.ID = Avvik.NotaID INNER JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID INNER JOIN " & _
                    "Kontakt ON TSkjema.KID = Kontakt.ID INNER JOIN Worker ON Avvik.WID = Worker.ID " & _
                    "WHERE (Avvik.Dato BETWEEN " & sqlDato(Fra) & " AND " & sqlDato(Til) & ") AND (Avvik.KID > 0) ORDER BY Avvik.Dato"
            Else
                ' KID is concatenated straight into the SQL text as a number.
                ds.SQL = "SELECT TSkjema.JobbNr, TSkjema.Arbeid, AvvikType.Tekst, Avvik.Dato, Avvik.Tiltak, Worker.Navn, Avvik.Hon, Avvik.Timer, Avvik.KID, Kontakt.Firma " & _
                    "FROM TSkjema INNER JOIN Avvik ON TSkjema.ID = Avvik.NotaID INNER JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID INNER JOIN " & _
                    "Kontakt ON TSkjema.KID = Kontakt.ID INNER JOIN Worker ON Avvik.WID = Worker.ID " & _
                    "WHERE (Avvik.Dato BETWEEN " & sqlDato(Fra) & " AND " & sqlDato(Til) & ") AND (Avvik.KID = " & KID & ") ORDER BY Avvik.Dato"
            End If

            Me.DataSource = ds

        Catch ex As Exception

            ' If this fails, the full exception text is shown and the DataSource stays unset.
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

        End Try
    End Sub
End Class
