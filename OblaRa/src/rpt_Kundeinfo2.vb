' Fills four text boxes of the report with fields from the Kontakt row whose ID equals KID,
' reading them when the report starts. KID must therefore be set before the report runs. Any error
' shows a message box and closes the recordset if it is open.
Imports ADODB

Partial Public Class rpt_Kundeinfo2
    ''' <summary>
    ''' Concatenated straight into the SQL text, so it is the only filter on the query.
    ''' </summary>
    Public KID As Long
    Private rs As Recordset

    Private Sub rpt_Kundeinfo2_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        On Error GoTo feil
        rs = New Recordset
        rs.Open("Select * From Kontakt Where ID=" & KID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        ' When no row matches, all four boxes are blanked instead.
        If Not rs.EOF Then
            ' Each field is checked for DBNull so a missing value becomes an empty string.
            If Not IsDBNull(rs.Fields("Firma").Value) Then
                txtKunde1.Text = rs.Fields("Firma").Value
            Else
                txtKunde1.Text = ""
            End If

            If Not IsDBNull(rs.Fields("Adr1").Value) Then
                txtKunde2.Text = rs.Fields("Adr1").Value
            Else
                txtKunde2.Text = ""
            End If

            If Not IsDBNull(rs.Fields("Adr2").Value) Then
                txtKunde3.Text = rs.Fields("Adr2").Value
            Else
                txtKunde3.Text = ""
            End If

            If Not IsDBNull(rs.Fields("Post").Value) Then
                ' Joins the Post value, a space and whatever FinnPostSted returns for that value.
                txtKunde4.Text = rs.Fields("Post").Value & " " & FinnPostSted(rs.Fields("Post").Value)
            Else
                txtKunde4.Text = ""
            End If

        Else
            txtKunde1.Text = ""
            txtKunde2.Text = ""
            txtKunde3.Text = ""
            txtKunde4.Text = ""
        End If
        rs.Close()
        rs = Nothing
        Exit Sub

feil:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        ' Closes only when still open, because the error may have come from Open itself.
        If Not rs Is Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing
    End Sub
End Class
