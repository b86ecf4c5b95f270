''' <summary>
''' Lets the user pick a date range and a customer, then runs Rpt.Avvik_Kunde for that choice. On
''' load, the customer list is filled from Kontakt, sorted by Firma, and headed by an "&lt;Alle&gt;"
''' entry. OK passes both date values and the selected entry's ID to the report, then closes the
''' form.
''' </summary>
Public Class frm_rptAvvik_Kunde

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frm_rptAvvik_Kunde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim rs As New ADODB.Recordset

        rs.Open("Select ID, Firma From Kontakt Order By Firma", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, _
                ADODB.LockTypeEnum.adLockOptimistic)

        cbo.Items.Clear()
        ' "<Alle>" sits at index 0 with ItemData 0, so choosing it sends 0 instead of a Kontakt
        ' ID.
        cbo.Items.Add(New VB6.ListBoxItem("<Alle>", 0))
        While rs.EOF = False
            cbo.Items.Add( _
                New VB6.ListBoxItem(rs.Fields("Firma").Value, _
                                    rs.Fields("ID").Value))
            rs.MoveNext()
        End While
        rs.Close()

        cbo.SelectedIndex = 0

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If cbo.SelectedIndex < 0 Then Exit Sub
        Me.Hide()
        Cursor.Current = Cursors.WaitCursor
        Rpt.Avvik_Kunde(cboFra.Value, cboTil.Value, VB6.GetItemData(cbo, cbo.SelectedIndex))
        Cursor.Current = Cursors.Default
        Me.Close()
    End Sub
End Class
