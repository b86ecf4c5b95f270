''' <summary>
''' Builds a report of delivery totals per work group for a period. On start it binds an OleDB query
''' that sums Hon and Ant per VGTekst text, for journal entries with one code between two dates.
''' Each detail line shows its group's Hon sum and adds it to a running total, which the group
''' footer prints.
''' </summary>
Public Class rpt_Arbgruppe

    ''' <summary>
    ''' Fra and Til must be set before the report runs, and Between includes both dates.
    ''' </summary>
    Public Fra As Date
    Public Til As Date
    Public Kode As Long = oKodeVare
    Private TotalSum As Double
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub rpt_Arbgruppe_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        On Error GoTo ErrorHandler
        Prn.SettPrinter2(Me, "rptStandard", False)
        ' Reset at start so a rerun does not carry over the previous total.
        TotalSum = 0
        Label1.Text = "Total leveranse pr. arbeidsgruppe i perioden " & dFormat(Fra) & " - " & dFormat(Til)

        With ds
            .ConnectionString = ConStr
            .SQL = "SELECT VGTekst.Tekst, Sum(Journal.Hon) AS SumOfHon, " & _
                "Sum(Journal.Ant) AS SumOfAnt FROM VGTekst LEFT JOIN Journal " & _
                "ON VGTekst.ID = Journal.VareGruppeID " & _
                "WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") " & _
                "AND ((Journal.Kode)=" & Kode & ")) " & _
                "GROUP BY VGTekst.Tekst ORDER BY VGTekst.Tekst;"
        End With
        Me.DataSource = ds

        Exit Sub

ErrorHandler:
        ' Any failure during setup shows the error number and text and leaves the data source
        ' unbound.
        MsgBox(Err.Number & "  " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Exit Sub
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Line sum is the group's summed Hon, since each entry's Hon already holds its quantity
        ' times price; for example 3 × 125.50 gives 376.50.
        txtSum.Text = Format(BNum(txtSumOfHon.Value), "Fixed")
        ' Adds the two-decimal text just shown, so the total matches the printed lines.
        TotalSum = TotalSum + BNum(txtSum.Text)
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        txtTotal.Text = Format(TotalSum, "Fixed")
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn

        SideNr.Text = "Side " & CStr(PageNumber)
    End Sub
End Class
