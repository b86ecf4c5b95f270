''' <summary>
''' Shows every row of the Prosedyrer table, ordered by Prosedyrenr, in a bound grid, asks for
''' confirmation before any row is deleted, and closes from the toolbar.
''' </summary>
Public Class frm_Prosedyrer

    Private Sub frm_Prosedyrer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The connection and query must be set before Rebind, which loads the rows.
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "Select * From Prosedyrer Order By Prosedyrenr"
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub Grid_BeforeDelete(ByVal sender As Object, ByVal e As AxGridEX20.__GridEX_BeforeDeleteEvent) Handles Grid.BeforeDelete
        ' No is the default button, so pressing Enter keeps the row.
        If MsgBox("Slett post?", vbQuestion + vbYesNo + vbDefaultButton2) = vbYes Then
            e.cancel.Value = False
        Else
            e.cancel.Value = True
        End If
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Lukk"
                Me.Close()
            Case "Skriv ut"

        End Select
    End Sub
End Class
