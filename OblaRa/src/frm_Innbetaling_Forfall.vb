Public Class frm_Innbetaling_Forfall
    Public Dato As DateTime
    Public FaktID As Long
    Dim rs As ADODB.Recordset
    Dim OldDato As String = ""
    Private Sub frm_Innbetaling_Forfall_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs = New ADODB.Recordset
        ' FaktID must be set before the form loads. The keyset, optimistic recordset stays open
        ' for the form's lifetime so that cmdOK_Click can write the new due date back to this same
        ' row.
        rs.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            ' The invoice's Status picks which due-date field is shown: 0 gives Forfall, but only
            ' when Kredit is 0; 1 gives PurreForfall; 2 gives InkassoForfall. Any other status
            ' leaves the picker and OldDato as they were.
            If IsNumeric(rs.Fields("Status").Value) Then
                If rs.Fields("Status").Value = 0 Then
                    If rs.Fields("Kredit").Value = 0 Then
                        'Åpen faktura
                        cboDato.Value = rs.Fields("Forfall").Value
                        OldDato = dFormat(rs.Fields("Forfall").Value)
                    End If
                ElseIf rs.Fields("Status").Value = 1 Then
                    'Purret faktura
                    cboDato.Value = rs.Fields("PurreForfall").Value
                    OldDato = dFormat(rs.Fields("PurreForfall").Value)
                ElseIf rs.Fields("Status").Value = 2 Then
                    'Inkasso faktura
                    cboDato.Value = rs.Fields("InkassoForfall").Value
                    OldDato = dFormat(rs.Fields("InkassoForfall").Value)
                End If
            End If
        Else
            ' With no matching invoice there is nothing to update, so saving is blocked.
            cmdOK.Enabled = False
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The check compares formatted text, so nothing is written unless the formatted date
        ' differs from the one captured at load.
        If dFormat(cboDato.Value) <> OldDato Then
            Dim rs2 As ADODB.Recordset = New ADODB.Recordset
            ' This recordset is used only to append one Journal row through AddNew.
            rs2.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' The journal insert and the invoice update share one transaction, so both commit or
            ' neither does.
            LabCon.BeginTrans()
            Try
            rs2.AddNew()
            rs2.Fields("KID").Value = rs.Fields("KID").Value
            rs2.Fields("WID").Value = Wkr.ID
            rs2.Fields("Fakturert").Value = 1
            ' The journal text holds the date shown at load as the old value.
            rs2.Fields("Tekst").Value = "Endret forfall faktura " & BStr(rs.Fields("Nr").Value) & ": " & OldDato & " til " & dFormat(cboDato.Value)
            rs2.Fields("Kode").Value = oKodeTekst
            rs2.Fields("FaktID").Value = rs.Fields("ID").Value
            rs2.Fields("Dato").Value = dFormat(Now())
            rs2.Fields("Status").Value = "U"
            rs2.Update()
            ' This repeats the branching in Load, so the field written is the same one that was
            ' shown.
            If IsNumeric(rs.Fields("Status").Value) Then
                If rs.Fields("Status").Value = 0 Then
                    If rs.Fields("Kredit").Value = 0 Then
                        'Åpen faktura
                        rs.Fields("Forfall").Value = cboDato.Value
                    End If
                ElseIf rs.Fields("Status").Value = 1 Then
                    'Purret faktura
                    rs.Fields("PurreForfall").Value = cboDato.Value
                ElseIf rs.Fields("Status").Value = 2 Then
                    'Inkasso faktura
                    rs.Fields("InkassoForfall").Value = cboDato.Value
                End If
            End If
            rs.Update()
            LabCon.CommitTrans()
            Catch
                LabCon.RollbackTrans()
                ' Pending edits are cancelled after the rollback so neither recordset keeps
                ' uncommitted values, and then the error goes to the caller.
                If rs2.EditMode <> ADODB.EditModeEnum.adEditNone Then rs2.CancelUpdate()
                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                Throw
            Finally
                ' rs2 is closed on success and on failure, while rs stays open until the form
                ' closes.
                rs2.Close()
            End Try
            Close()
        Else
            Close()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    Private Sub frm_Innbetaling_Forfall_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' rs may be Nothing or already closed, so it is closed only when it is still open.
        If rs IsNot Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub
End Class
