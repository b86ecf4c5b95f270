' Feeds the subreport with journal rows for one invoice, loaded by an OLE DB query built when the
' report starts.
Imports DataDynamics.ActiveReports.DataSources

Public Class rpt_SamleFakturaSub
  ''' <summary>
  ''' Must be set before the report runs, because ReportStart puts it into the query filter.
  ''' </summary>
  Public FaktID As Long

  Private Sub rpt_SamleFakturaSub_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    Dim DS As New OleDBDataSource
    DS.ConnectionString = ConStr
    DS.SQL = "SELECT ID, Dato, Tekst From Journal Where Kode=" & oKodeTekst & " AND FaktID=" & FaktID
    Me.DataSource = DS
  End Sub

End Class
