''' <summary>
''' Lets the user pick a patient from those whose Sluttet column is 0, narrowing the list by a part
''' of the name, and hands the chosen ID back through the shared SokPasID (0 when cancelled). Every
''' list change follows the same steps: set Grid.DatabaseName to ConStr, set RecordSource to a SQL
''' query, then call HoldFields and Rebind. A single click on a row copies its first value into
''' txtID. OK or a double-click turns txtID into the result and closes the form. New opens
''' frm_Pasient and may narrow the grid to the patient just created.
''' </summary>
Public Class frm_PasientSok

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Zero tells the caller that no patient was chosen.
        SokPasID = 0
        Me.Close()
    End Sub

    Private Sub txtSok_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSok.ButtonClick
        If Len(txtSok.Text) > 0 Then
            Grid.DatabaseName = ConStr
            ' Single quotes in the search text are doubled so they stay inside the SQL literal,
            ' e.g. O'Neil becomes Like '%O''Neil%'. The surrounding % signs match the text
            ' anywhere in the name.
            Grid.RecordSource = "SELECT Pasient.* FROM Pasient WHERE Sluttet=0 And Pasient.Navn Like '%" & Replace(txtSok.Text, "'", "''") & "%' ORDER BY Pasient.Navn"
            ' HoldFields comes before Rebind, as it does after every RecordSource change in this
            ' form.
            Grid.HoldFields()
            Grid.Rebind()
        Else
            ' An empty search falls back to the full list of active patients, the same query the
            ' form loads with.
            txtSok.Text = ""
            Grid.DatabaseName = ConStr
            Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where Sluttet=0 ORDER BY Pasient.Navn"
            Grid.HoldFields()
            Grid.Rebind()
        End If
    End Sub


    Private Sub frm_PasientSok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where Sluttet=0 ORDER BY Pasient.Navn"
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

    Private Sub Grid_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.ClickEvent
        ' A failing row fetch, such as a click outside the data rows, is ignored and txtID keeps
        ' its previous value.
        On Error Resume Next
        Dim row As GridEX20.JSRowData
        row = Grid.GetRowData(Grid.Row)
        ' The row's first value is taken to be the patient ID.
        txtID.Text = row.Value(1)
    End Sub

    Private Sub Grid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DblClick
        On Error Resume Next
        Dim row As GridEX20.JSRowData
        row = Grid.GetRowData(Grid.Row)

        txtID.Text = row.Value(1)
        ' Err.Number is checked so that the form closes only when the row was actually read and
        ' holds a positive ID.
        If Err.Number = 0 AndAlso txtID.Text > 0 Then
            SokPasID = CLng(txtID.Text)
            Me.Close()
        End If
    End Sub

    Private Sub txtSok_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSok.KeyDown
        ' Enter runs the same search as the search button and txtSok's own button.
        If e.KeyCode = Keys.Enter Then
            If Len(txtSok.Text) > 0 Then
                Grid.DatabaseName = ConStr
                Grid.RecordSource = "SELECT Pasient.* FROM Pasient WHERE Sluttet=0 And Pasient.Navn Like '%" & Replace(txtSok.Text, "'", "''") & "%' ORDER BY Pasient.Navn"
                Grid.HoldFields()
                Grid.Rebind()
            Else
                txtSok.Text = ""
                Grid.DatabaseName = ConStr
                Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where Sluttet=0 ORDER BY Pasient.Navn"
                Grid.HoldFields()
                Grid.Rebind()
            End If
        End If
    End Sub

    Private Sub txtSok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSok.KeyPress

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim fPas As New frm_Pasient
        fPas.ID = 0
        ' FraOrdre is set only here, not in frm_PasientVelg.
        fPas.FraOrdre = True
        fPas.ShowDialog()
        ' A positive MLong after the dialog makes the grid show just the patient with that ID.
        ' MLong is then reset to 0 so a stale value cannot filter a later call.
        If MLong > 0 Then
            Grid.DatabaseName = ConStr
            Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where ID=" & MLong & " ORDER BY Pasient.Navn"
            MLong = 0
        End If

        ' With no new ID, this rebinds the unchanged query, which refreshes the current list.
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub txtSok_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSok.Click

    End Sub

    ''' <summary>
    ''' Clears the search and restores the list of active patients.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReset.Click
        txtSok.Text = ""
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where Sluttet=0 ORDER BY Pasient.Navn"
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If Len(txtSok.Text) > 0 Then
            Grid.DatabaseName = ConStr
            Grid.RecordSource = "SELECT Pasient.* FROM Pasient WHERE Sluttet=0 And Pasient.Navn Like '%" & Replace(txtSok.Text, "'", "''") & "%' ORDER BY Pasient.Navn"
            Grid.HoldFields()
            Grid.Rebind()
        Else
            txtSok.Text = ""
            Grid.DatabaseName = ConStr
            Grid.RecordSource = "SELECT Pasient.* FROM Pasient Where Sluttet=0 ORDER BY Pasient.Navn"
            Grid.HoldFields()
            Grid.Rebind()
        End If
    End Sub
End Class
