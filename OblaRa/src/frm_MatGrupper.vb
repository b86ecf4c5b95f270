''' <summary>
''' Shows the material groups in a grid and lets the user add, edit or delete them from a toolbar.
''' Clicking a grid row stores that row's first cell in txtID, and the edit and delete actions read
''' their target from there. After any change, HentData reloads the grid and txtID is set back to 0,
''' so a stale selection is not reused. A group is deleted only when no VareMatr row still points to
''' it.
''' </summary>
Public Class frm_MatGrupper

    Private Sub frm_MatGrupper_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HentData()
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Ny"
                Dim Frm As New frm_MatGrupperEndre
                ' An ID of 0 opens the edit dialog for a new group; the grid reloads once the
                ' modal dialog closes.
                Frm.ID = 0
                Frm.ShowDialog()
                HentData()
                txtID.Text = 0
            Case "Endre"
                If BNum(txtID.Text) > 0 Then
                    Dim Frm As New frm_MatGrupperEndre
                    Frm.ID = BNum(txtID.Text)
                    Frm.ShowDialog()
                    HentData()
                    txtID.Text = 0
                Else
                    MessageBox.Show("Velg materiale for endring.", "Velg", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If

            Case "Slett"
                If BNum(txtID.Text) > 0 Then
                    Dim Rs As New ADODB.Recordset
                    ' If the recordset is at EOF right after opening, no VareMatr row uses this
                    ' group, so it may be deleted.
                    Rs.Open("Select Id,GruppeID from VareMatr Where GruppeID=" & BNum(txtID.Text), LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    Dim Ubrukt As Boolean = Rs.EOF
                    Rs.Close()
                    If Ubrukt Then
                        ' Button2 makes No the default answer, so pressing Enter does not delete
                        ' the group.
                        If MessageBox.Show("Slett dette materiale?", "Slett?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                            LabCon.BeginTrans()
                            LabCon.Execute("Delete From MatrGruppe Where ID=" & BNum(txtID.Text))
                            LabCon.CommitTrans()
                            HentData()
                            txtID.Text = 0
                        End If
                    Else
                        MessageBox.Show("Materialgruppe kan ikke slettes da det er tilknyttet materialer.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                Else
                    MessageBox.Show("Velg materiale for sletting.", "Slett?", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "Lukk"
                Me.Close()
        End Select
    End Sub
    Private Sub HentData()
        Dim Rs As New ADODB.Recordset
        ' The grid lists groups sorted by Tekst; the ADODB recordset is copied into a DataSet
        ' table named "result", and the grid binds to that table.
        Rs.Open("Select * From MatrGruppe Order by Tekst", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim adp As New System.Data.OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        adp.Fill(ds, Rs, "result")
        Grid.DataSource = ds.Tables("result")
    End Sub

    Private Sub Grid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.Click
        ' If several rows are selected, txtID keeps the first cell of the last row processed.
        For Each selItem As Janus.Windows.GridEX.GridEXSelectedItem In Grid.SelectedItems
            txtID.Text = selItem.GetRow().Cells(0).Value
        Next
    End Sub
End Class
