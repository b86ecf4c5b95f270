''' <summary>
''' Lets the user pick a batch from VareMatrBatch rows with Status=2 whose MatrTypeID equals MatrID,
''' which must be set before Load binds the grid. Clicking a grid row copies its columns 1–3 into
''' txtID2, txtTekst and txtFarge, with errors in that handler ignored. OK passes the choice back
''' through the shared MLong, strPub and strPub2 when txtID2 is above zero; otherwise it asks for a
''' batch and stays open. Close clears both strings and sets MLong to -1, so a caller can tell a
''' cancel from a pick. RowFormat shows column 4 values 1, 2 and 3 as "Til lager", "Åpnet" and
''' "Lukket", and any other value as blank.
''' </summary>
Public Class frm_MatrEndreBatch
    Public MatrID As Long

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        strPub = ""
        strPub2 = ""
        MLong = -1
        Me.Close()
    End Sub

    Private Sub frm_MatrEndreBatch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GridB.DatabaseName = ConStr
        GridB.RecordSource = "Select * From VareMatrBatch Where Status=2 And MatrTypeID=" & MatrID
        GridB.HoldFields()
        GridB.Rebind()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtID2.Text > 0 Then
            MLong = BNum(txtID2.Text)
            strPub = BStr(txtTekst.Text)
            strPub2 = BStr(txtFarge.Text)
            Me.Close()
        Else
            MessageBox.Show("Velg batch!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If

    End Sub


    Private Sub GridB_ClickEvent1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridB.ClickEvent
        On Error Resume Next
        Dim myJSRow As GridEX20.JSRowData
        myJSRow = Me.GridB.GetRowData(Me.GridB.Row)
        txtID2.Text = myJSRow.Value(1)
        txtTekst.Text = myJSRow.Value(2)
        txtFarge.Text = myJSRow.Value(3)
    End Sub

    Private Sub GridB_RowFormat1(ByVal sender As System.Object, ByVal e As AxGridEX20.__GridEX_RowFormatEvent) Handles GridB.RowFormat

        If e.rowBuffer.Value(4) = 1 Then
            e.rowBuffer.DisplayValue(4) = "Til lager"
        Else
            If e.rowBuffer.Value(4) = 2 Then
                e.rowBuffer.DisplayValue(4) = "Åpnet"
            Else
                If e.rowBuffer.Value(4) = 3 Then
                    e.rowBuffer.DisplayValue(4) = "Lukket"
                Else
                    e.rowBuffer.DisplayValue(4) = ""
                End If
            End If
        End If

    End Sub

End Class
