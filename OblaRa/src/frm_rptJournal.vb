''' <summary>
''' Collects a date range and runs Rpt.Journal for the customer in Kunde.ID; loading presets the
''' range from 1 January of this year to today.
''' </summary>
Public Class frm_rptJournal

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' An ID of zero or less means no customer is chosen, so the form stays open and shows a
        ' message instead.
        If Kunde.ID > 0 Then
            Me.Hide()

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Rpt.Journal(cboFra.Value, cboTil.Value, Kunde.ID)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

            Me.Close()
        Else
            MessageBox.Show("Du må velge en kunde før du kan skrive ut journalhistorikk.", "Velg kunde", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        End If
    End Sub

    Private Sub frm_rptJournal_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboFra.Value = CDate("01.01." & Year(Today()))
        cboTil.Value = Today()
    End Sub
End Class
