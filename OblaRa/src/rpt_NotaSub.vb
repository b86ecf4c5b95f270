''' <summary>
''' The materials of one order line (JournalMatr rows linked to the Journal row), printed under that
''' line by rpt_Nota.
''' </summary>
Public Class rpt_NotaSub
  ''' <summary>
  ''' The Journal.ID of the line, set before the report runs; ReportStart reads it into the query.
  ''' </summary>
  Public LinkId As Long

  Private Sub rpt_NotaSub_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
    Dim DS As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
    DS.ConnectionString = ConStr
    ' LinkId is a Long, so it concatenates as plain digits.
    DS.SQL = "SELECT ID, Tekst, Batch, Farge From JournalMatr Where LinkID=" & LinkId & " Order By ID"
    Me.DataSource = DS
  End Sub

End Class
