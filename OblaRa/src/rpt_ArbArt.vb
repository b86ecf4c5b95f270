' Lists total delivered quantity per work text and fee between Fra and Til, with each row's amount
' and a grand total. ReportStart resets the total, sets the heading and binds a grouped OLE DB
' query on journal code 120000; Detail_Format then adds each row's amount, which
' GroupFooter1_Format prints.
Option Strict Off
Option Explicit On

Partial Public Class rpt_ArbArt

    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    ''' <summary>
    ''' Must be set before the report runs; both feed the heading and the date filter.
    ''' </summary>
    Public Fra, Til As Date
    Dim TotalSum As Double

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        On Error Resume Next

        ' The amount is quantity times fee, so 3 and 250 give 750.00.
        txtSum.Text = Format(BNum(txtSumOfAnt.Text) * BNum(txtHon.Text), "Fixed")

        ' Re-parses the formatted text, so the total sums the rounded two-decimal amounts.
        TotalSum += BNum(txtSum.Text)
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

        txtTotal.Text = Format(TotalSum, "Fixed")

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        SideNr.Text = "Side " & PageNumber
    End Sub

    Private Sub rpt_ArbArt_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        On Error GoTo ErrorHandler

        Prn.SettPrinter2(Me, "rptStandard", False)

        TotalSum = 0

        Label1.Text = "Total leveranse pr. arbeidsart i perioden " & dFormat(Fra) & " - " & dFormat(Til)

        ds.ConnectionString = ConStr
        ' Grouping on fee as well gives one row per text and fee pair.
        ds.SQL = "SELECT Journal.Tekst, Sum(Journal.Ant) AS SumOfAnt, Journal.Hon" & _
 " From Journal" & _
 " WHERE (((Journal.Kode)=120000) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & "))" & _
 " GROUP BY Journal.Tekst, Journal.Hon;"
        Me.DataSource = ds

        Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Sub

End Class
