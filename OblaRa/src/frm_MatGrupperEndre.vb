''' <summary>
''' Creates or edits one MatrGruppe row, using ID as the switch: the caller must set ID before the
''' form loads, and zero means a new row. Load opens the updatable recordset that the OK handler
''' later writes through. For a new row it selects ID=0 and OK calls AddNew; otherwise it selects
''' the matching row and shows its Tekst. OK writes the text box into Tekst within a LabCon
''' transaction. On an error it rolls back, cancels any pending edit and rethrows; on success it
''' commits and closes. FormClosed closes the recordset if it is still open.
''' </summary>
Public Class frm_MatGrupperEndre
    Public ID As Long
    Dim rs As ADODB.Recordset

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frm_MatGrupperEndre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs = New ADODB.Recordset
        If ID = 0 Then
            Me.Text = "Ny materialgruppe"
            ' Opened with keyset cursor and optimistic locking so the recordset is updatable and
            ' AddNew in cmdOK has a target.
            rs.Open("Select * From MatrGruppe Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Me.txtGruppenavn.Focus()
        Else
            Me.Text = "Endre materialgruppe"
            rs.Open("Select * From MatrGruppe Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                Me.txtGruppenavn.Text = BStr(rs.Fields("Tekst").Value)
            Else
                Me.txtGruppenavn.Text = ""
            End If
            Me.txtGruppenavn.Focus()

        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        LabCon.BeginTrans()
        If ID = 0 Then rs.AddNew()
        Try
            rs.Fields("Tekst").Value = BStr(Me.txtGruppenavn.Text)
            rs.Update()
        Catch
            LabCon.RollbackTrans()
            If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            Throw
        End Try
        LabCon.CommitTrans()
        Me.Close()
    End Sub

    Private Sub frm_MatGrupperEndre_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If rs IsNot Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
    End Sub
End Class
