''' <summary>
''' Windows form with two buttons: one closes the form, the other runs OppdaterPostnr(False) under a
''' wait cursor, restoring the cursor and showing any exception message in a critical message box.
''' </summary>
Public Class frmStandardInst

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnPostnr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPostnr.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Call OppdaterPostnr(False)
            Me.Cursor = Cursors.Default
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
End Class
