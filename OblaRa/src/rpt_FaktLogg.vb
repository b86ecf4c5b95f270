' Runs a caller-supplied SQL query through an OLE DB data source, adds the txtHon value of every
' detail row to Sum1, and puts the firm name and page number in each page footer.
Imports ADODB
Imports System.Data.OleDb
Public Class rpt_FaktLogg

  ''' <summary>
  ''' Must be set before the report starts, because ReportStart copies it into the data source.
  ''' </summary>
  Public SQL As String
  Dim rs As ADODB.Recordset

  Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
    Sum1 = Sum1 + BNum(txtHon.Text)
  End Sub

  Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format

  End Sub

  Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
    txtFirma.Text = Firm.Navn
    SideNr.Text = "Side " & PageNumber
  End Sub

  Private Sub rpt_FaktLogg_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Prn.SettPrinter2(Me, "rptStandard", False)
    ds.ConnectionString = ConStr
    ds.SQL = SQL
    DataSource = ds
    ' The totals are reset here so a rerun does not carry over earlier sums.
    Sum1 = 0
    sum2 = 0
  End Sub

  Dim Sum1 As Double
  Dim sum2 As Double

End Class
