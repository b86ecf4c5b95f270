Imports ADODB

Partial Public Class frm_Nota
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Saves on close unless DontSave is set. A credit note only writes the total to the note and
    ''' its fee line; other orders go through Lagre.
    ''' </summary>
    Private Sub frm_Nota_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        ' With DontSave set, nothing is written.
        If DontSave = True Then

        Else
            If IsKreditNota Then
                Dim rs As New Recordset
                rs.Open("Select ID, KreditertFaktID From TSkjema Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs.EOF Then
                Else
                    Dim KreditertFaktura As Long = rs.Fields("KreditertFaktID").Value
                    Dim ss As Double = BNum(txtTotal.Text)
                    If ss < 0 Then ss = ss * -1
                End If

                ' The total is stored with its sign as entered. rsNota must be open on this note's
                ' record.
                rsNota.Fields("Sum").Value = BNum(txtTotal.Text)
                rsNota.Update()

                rs = New Recordset
                ' Only the first Journal row with Kode 4000 for this form is changed. If there is
                ' none, the fee is not written, but the note's sum is already saved.
                rs.Open("Select ID, Hon From Journal Where Kode=4000 And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs.EOF Then
                Else
                    rs.Fields("Hon").Value = BNum(txtTotal.Text)
                    rs.Update()
                End If
            Else
                Lagre()
            End If
        End If

        ' These flags are set on every close, including when DontSave skipped saving.
        bUpdateTimebok = True
        bUpdateNotaoversikt = True
        ' Closing waits half a second on the UI thread.
        Threading.Thread.Sleep(500)
    End Sub

End Class
