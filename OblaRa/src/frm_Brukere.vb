' Shows every Worker row in a grid, sorted by Navn, and lets the toolbar delete, create or edit a
' user. A click on the grid copies the first cell of the selected row into txtID, and the delete
' and edit actions read the user's ID from there. After each of these actions HentData reloads the
' whole grid, so the grid reflects the database again.
Imports System.Data.OleDb
Public Class frm_Brukere

    Private Sub frm_Brukere_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call HentData()
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        ' Tools are matched by their exact key text, and "Skriv ut" has no action. The grid is
        ' reloaded after each of the three user actions, whether or not anything changed.
        Select Case e.Tool.Key
            Case "Slett bruker"
                Call SlettBruker()
                Call HentData()
            Case "Ny bruker"
                Call NyBruker()
                Call HentData()
            Case "Endre bruker"
                Call EndreBruker()
                Call HentData()
            Case "Lukk"
                Me.Close()
            Case "Skriv ut"
        End Select
    End Sub

    Private Sub SlettBruker()
        Dim Rs As New ADODB.Recordset
        ' Any TSkjema row whose WID equals this ID blocks the delete. Val turns non-numeric text
        ' into 0.
        Rs.Open("Select * From TSkjema Where WID=" & CLng(Val(txtID.Text)), mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Rs.EOF Then
            Rs.Close()
            MessageBox.Show("Denne bruker kan ikke slettes da den er brukt på ordre." & vbCrLf & "Sett brukeren inaktiv i stedet.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Rs.Close()
            If MessageBox.Show("Ønsker du å slette denne brukeren?", "Slett bruker", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The delete runs in a transaction, so a failing Execute is rolled back and the
                ' error text is shown.
                LabCon.BeginTrans()
                Try
                    LabCon.Execute("Delete From Worker Where ID=" & CLng(Val(txtID.Text)))
                    LabCon.CommitTrans()
                Catch ex As Exception
                    LabCon.RollbackTrans()
                    MessageBox.Show(ex.ToString(), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End Try
            End If
        End If
    End Sub

    Private Sub NyBruker()
        Dim OpprettNyBruker As New frm_Bruker
        ' ID 0 opens frm_Bruker for a new user. ShowDialog is modal, so the reload in
        ' TBar_ToolClick runs only after the dialog closes.
        OpprettNyBruker.ID = 0
        OpprettNyBruker.ShowDialog()
    End Sub

    Private Sub EndreBruker()
        Dim EndreNavn As New frm_Bruker
        ' Unlike the delete path, there is no Val here, so nothing is done unless txtID holds a
        ' number.
        If Not IsNumeric(txtID.Text) Then Exit Sub
        EndreNavn.ID = CLng(txtID.Text)
        EndreNavn.ShowDialog()
    End Sub

    Private Sub HentData()
        Dim Rs As ADODB.Recordset
        Dim sSQL As String = ""


        bGrid.Dock = DockStyle.Fill

        sSQL = "Select * From Worker Order By Navn"

        Try
            Rs = New ADODB.Recordset
            ' The ADO recordset is copied into a new DataSet table "result" through
            ' OleDbDataAdapter.Fill. On an error the message is shown and the grid keeps its old
            ' data source.
            Rs.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim da As OleDbDataAdapter = New OleDbDataAdapter
            Dim ds As DataSet = New DataSet()
            da.Fill(ds, Rs, "result")
            bGrid.DataSource = ds.Tables("result")
        Catch ex As Exception
            MessageBox.Show(ex.ToString(), "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub bGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles bGrid.Click
        ' Obtain the current selected items
        Dim item As Janus.Windows.GridEX.GridEXSelectedItem
        ' Each selected row overwrites txtID, so with several rows selected the last one's first
        ' cell wins.
        For Each item In bGrid.SelectedItems
            txtID.Text = item.GetRow.Cells(0).Value
        Next
    End Sub

    Private Sub bGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles bGrid.DoubleClick
        Dim item As Janus.Windows.GridEX.GridEXSelectedItem
        ' Each selected row opens its own modal editor in turn, and the grid is reloaded once
        ' after all of them.
        For Each item In bGrid.SelectedItems
            txtID.Text = item.GetRow.Cells(0).Value
            EndreBruker()
        Next
        Call HentData()
    End Sub
End Class
