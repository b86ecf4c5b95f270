''' <summary>
''' Runs Rpt.OrdreKunde over the date range picked in cboFra and cboTil; OK hides the form and shows
''' a wait cursor while the report runs, then closes it.
''' </summary>
Friend Class frm_rptOrdreKunde
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Me.Hide()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        Rpt.OrdreKunde(cboFra.Value, cboTil.Value)
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default

        Me.Close()
    End Sub
End Class
