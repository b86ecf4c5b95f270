Option Strict Off
Option Explicit On


Friend Class frm_Password
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set from Wkr.ID on load, and selects the Worker row whose Passord field is changed.
    ''' </summary>
    Public ID As Integer
    ''' <summary>
    ''' Stored hash from the loaded row, or "" when Passord is null, so it can be compared with the
    ''' hash of the typed old password.
    ''' </summary>
    Public OldPassword As String
    ''' <summary>
    ''' Updatable recordset on the current worker's row, held open from Load until the save succeeds
    ''' or the form closes.
    ''' </summary>
    Dim rs As ADODB.Recordset
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When UserAccess is above 0, the typed old password must hash to OldPassword and both new
    ''' entries must match. When it is 0, only the new entries must match. The new value is then
    ''' written to Passord inside a transaction.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Feil
        Dim tmpPW As Object
        Dim inTrans As Boolean

        tmpPW = ""

        ' An empty old password stays "", so it matches a row whose Passord was null.
        If Len(txtPW(0).Text) Then _
            tmpPW = oEncrypt.EncryptMD5(txtPW(0).Text)

        If Wkr.UserAccess > 0 Then
            If tmpPW <> OldPassword Then
                MsgBox("Gammelt passord er feil.", MsgBoxStyle.Exclamation)
                txtPW(0).Focus()
                Exit Sub
            End If

            If txtPW(1).Text <> txtPW(2).Text Then
                MsgBox("Gjenta passord", MsgBoxStyle.Exclamation)
                txtPW(2).Focus()
                Exit Sub
            End If
        End If

        If (Wkr.UserAccess = 0) Then
            If txtPW(1).Text <> txtPW(2).Text Then
                MsgBox("Gjenta passord", MsgBoxStyle.Exclamation)
                txtPW(2).Focus()
                Exit Sub
            End If
        End If

        ' An empty new password is stored as "" rather than hashed.
        tmpPW = txtPW(1).Text

        If Len(txtPW(1).Text) Then _
            tmpPW = oEncrypt.EncryptMD5(txtPW(1).Text)

        ' inTrans tells the handler to roll back if Update or CommitTrans raises an error.
        LabCon.BeginTrans()
        inTrans = True
        rs.Fields("Passord").Value = tmpPW
        rs.Update()
        LabCon.CommitTrans()
        inTrans = False
        ' Setting rs to Nothing here makes FormClosed skip its cleanup.
        rs.Close()
        rs = Nothing
        MsgBox("Passord er byttet.", MsgBoxStyle.Information)
        Me.Close()

        Exit Sub
Feil:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        ' Undo only when the transaction was started, and ignore errors raised during the
        ' rollback. The form stays open so the user can retry.
        If inTrans Then
            On Error Resume Next
            rs.CancelUpdate()
            LabCon.RollbackTrans()
            Err.Clear()
        End If
    End Sub

    Private Sub frm_Password_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' rs may already be Nothing after a save or a missing user, or closed, so both cases are
        ' checked.
        If Not rs Is Nothing Then
            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
            rs = Nothing
        End If
    End Sub

    Private Sub frm_Password_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Feil

        ID = Wkr.ID
        rs = New ADODB.Recordset
        rs.Open("Select * From Worker Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' No worker with this ID, so report it and close the form.
        If rs.EOF Then
            MsgBox("Bruker finnes ikke.", MsgBoxStyle.Critical)
            rs.Close()
            rs = Nothing
            Me.Close()
            Exit Sub
        End If

        If IsDBNull(rs.Fields("Passord").Value) Then
            OldPassword = ""
        Else
            OldPassword = BStr(rs.Fields("Passord").Value)
        End If

        ' A failure to set focus is ignored rather than shown as an error.
        On Error Resume Next
        txtPW(0).Focus()

        Exit Sub
Feil:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub
End Class
