''' <summary>
''' Edits one JournalMatr row chosen by the public ID, which must be set before the form loads. Load
''' opens an updatable recordset kept in the form-level rs and fills the text boxes from it. It
''' hides the discount when the linked Journal row has ProduktPris set. Leaving the quantity, price
''' or discount box recomputes Hon. The batch buttons open dialogs and read their results from the
''' shared MLong, strPub and strPub2 values. OK writes every box back through the same recordset
''' inside a transaction on LabCon, then closes it.
''' </summary>
Public Class frm_MatEndre
    Public ID As Long
    Dim rs As ADODB.Recordset
    Dim MatrID As Long

    Private Sub frm_MatEndre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If ID > 0 Then
            rs = New ADODB.Recordset
            ' A keyset cursor with optimistic locking keeps this row editable, so cmdOK can write
            ' back through the same recordset; nothing is opened when ID is 0 or less.
            rs.Open("select * From JournalMatr Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                ' MatrID is kept so the batch dialogs can be given it.
                MatrID = rs.Fields("MatrID").Value
                txtTekst.Text = BStr(rs.Fields("Tekst").Value)

                txtAntall.Text = CStr(BNum(rs.Fields("Ant").Value))
                txtPris.Text = CStr(BNum(rs.Fields("Pris").Value))
                txtHon.Text = CStr(BNum(rs.Fields("Hon").Value))
                txtRabatt.Text = CStr(BNum(rs.Fields("Rabatt").Value))

                txtBatchID.Text = CStr(BNum(rs.Fields("BatchID").Value))
                txtBatch.Text = IIf(IsDBNull(rs.Fields("Batch").Value), "", rs.Fields("Batch").Value)
                txtFarge.Text = IIf(IsDBNull(rs.Fields("Farge").Value), "", rs.Fields("Farge").Value)
                'hvis det er egen pris - ikke vis rabatten
                If EgenPris(rs.Fields("LinkID").Value) Then
                    Label7.Visible = False
                    txtRabatt.Text = CStr(0)
                    txtRabatt.Visible = False
                    Label1.Left = Label7.Left
                    txtHon.Left = txtRabatt.Left
                End If

            End If
        End If
    End Sub
    Private Function EgenPris(ByVal ID As Long) As Boolean
        Dim rs As New ADODB.Recordset
        rs.Open("Select ID, ProduktPris From Journal Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Returns False when no Journal row matches.
        If Not rs.EOF Then EgenPris = rs.Fields("ProduktPris").Value Else EgenPris = False
        rs.Close()
    End Function
    Private Sub frm_MatEndre_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Checks the state first, because cmdOK and cmdClose already close rs before closing the
        ' form.
        If Not rs Is Nothing AndAlso rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        rs.Close()
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The transaction begins before any field is edited, so a failing Update can be rolled
        ' back.
        LabCon.BeginTrans()
        Try
        rs.Fields("Tekst").Value = BStr(txtTekst.Text)
        rs.Fields("Ant").Value = BNum(txtAntall.Text)
        rs.Fields("Pris").Value = BNum(txtPris.Text)
        rs.Fields("Hon").Value = BNum(txtHon.Text)
        rs.Fields("Rabatt").Value = BNum(txtRabatt.Text)
        rs.Fields("Batch").Value = BStr(txtBatch.Text)
        rs.Fields("Farge").Value = BStr(txtFarge.Text)
        rs.Fields("BatchID").Value = BNum(txtBatchID.Text)
        rs.Update()
        LabCon.CommitTrans()
        Catch
            ' The pending edit is also cancelled so the recordset doesn't keep unsaved values; the
            ' exception is rethrown and the form stays open.
            LabCon.RollbackTrans()
            If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            Throw
        End Try
        rs.Close()
        Me.Close()

    End Sub
    Private Sub Calc()

        ' With Ant 2, Pris 150 and Rabatt 10, Hon is 300 - 300/100*10 = 270; a discount of 0 or
        ' less gives plain 300.
        If BNum(txtRabatt.Text) > 0 Then
            txtHon.Text = BNum(txtAntall.Text) * BNum(txtPris.Text) - (BNum(txtAntall.Text) * BNum(txtPris.Text)) / 100 * BNum(txtRabatt.Text)
        Else : txtHon.Text = BNum(txtAntall.Text) * BNum(txtPris.Text)
        End If
    End Sub
    Private Sub txtAntall_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAntall.LostFocus
        Calc()
    End Sub

    Private Sub txtPris_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris.LostFocus
        Calc()
    End Sub

    Private Sub txtRabatt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabatt.LostFocus
        Calc()
    End Sub

    Private Sub txtBatch_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBatch.ButtonClick
        Dim frm As New OblaRa.frm_MatrEndreBatch
        frm.MatrID = MatrID
        frm.ShowDialog()
        ' An MLong of -1 leaves the batch fields unchanged. Otherwise the batch text and ID come
        ' from the shared values, and the colour fills only an empty box.
        If MLong <> -1 Then
            txtBatch.Text = strPub
            If Len(txtFarge.Text) = 0 Then txtFarge.Text = strPub2
            txtBatchID.Text = MLong
        End If
        ' The shared values are reset so a later dialog doesn't see stale results.
        strPub = ""
        strPub2 = ""
        MLong = 0
    End Sub

    Private Sub btnAddBatch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBatch.Click
        Dim frm As New frm_MatTann4
        frm.ID = 0
        frm.ID2 = MatrID
        frm.FromNota = True
        frm.ShowDialog()
        ' Same result handling as the batch picker, with ID 0 and MatrID passed as ID2.
        If MLong <> -1 Then
            txtBatch.Text = strPub
            If Len(txtFarge.Text) = 0 Then txtFarge.Text = strPub2
            txtBatchID.Text = MLong
        End If
        strPub = ""
        strPub2 = ""
        MLong = 0
    End Sub
End Class
