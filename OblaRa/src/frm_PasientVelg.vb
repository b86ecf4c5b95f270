''' <summary>
''' Lets the user pick any patient, with no Sluttet filter and no name search, and returns the
''' chosen ID through the shared SokPasID, or 0 on cancel. A row click copies the row's first value
''' into txtID. OK or a double-click closes the form with that ID.
''' </summary>
Public Class frm_PasientVelg
    Public PasNavn As String

    Private Sub frm_PasientVelg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "SELECT Pasient.* FROM Pasient ORDER BY Pasient.Navn"
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtID.Text > 0 Then
            SokPasID = CLng(txtID.Text)
            Me.Close()
        Else
            MessageBox.Show("Velg referanse/pasient.", "", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        SokPasID = 0
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim fPas As New frm_Pasient
        fPas.ID = 0
        ' The disposed dialog is followed by a rebind of the unchanged query, so a patient added
        ' there appears in the list.
        fPas.ShowDialog()
        fPas.Dispose()

        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub Grid_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.ClickEvent
        On Error Resume Next
        Dim row As GridEX20.JSRowData
        row = Grid.GetRowData(Grid.Row)
        txtID.Text = row.Value(1)
    End Sub

    Private Sub Grid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DblClick
        On Error Resume Next
        Dim row As GridEX20.JSRowData
        row = Grid.GetRowData(Grid.Row)

        txtID.Text = row.Value(1)
        ' No Err check is made here, so if the row fetch fails the ID already in txtID is used.
        If txtID.Text > 0 Then
            SokPasID = CLng(txtID.Text)
            Me.Close()
        End If

    End Sub
End Class
