' Edits one row of the VareMatr table, selected by the public ID field, together with a grid of
' its VareMatrBatch rows linked through MatrTypeID. Load fills the group combo, binds the grid and
' opens the shared recordset rs on that row; ID 0 means a new material. OK writes the header
' fields through rs and closes. The batch buttons open frm_MatTann4 with the material ID as ID2,
' using the row ID that a grid click stores in txtiD2. Closing resets ID and releases rs,
' discarding any unsaved AddNew or edit.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm_MatTann2
    Inherits System.Windows.Forms.Form
    Public ID As Integer
    Dim rs As New ADODB.Recordset
    Dim IsDirty As Boolean

    ''' <summary>
    ''' Builds the group list with a placeholder at index 0 whose item data is 0, followed by every
    ''' MatrGruppe row with non-empty Tekst, sorted by Tekst. cmdOK_Click relies on that 0 to detect
    ''' that no group is chosen. Errors are ignored, so a failed query still leaves the placeholder
    ''' selected.
    ''' </summary>
    Private Sub SetCbo()
        Dim oRs As New ADODB.Recordset
        On Error Resume Next
        Me.cboGruppe.Items.Clear()
        cboGruppe.Items.Add(New VB6.ListBoxItem("<Ingen valgt>", 0))
        oRs.Open("Select * From MatrGruppe Order by Tekst;", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not oRs.EOF Then
            Do While Not oRs.EOF
                If Len(oRs.Fields("Tekst").Value) > 0 Then cboGruppe.Items.Add(New VB6.ListBoxItem(BStr(oRs.Fields("Tekst").Value), oRs.Fields("ID").Value))
                oRs.MoveNext()
            Loop
        End If
        Me.cboGruppe.SelectedIndex = 0
        oRs.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDeleteB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDeleteB.Click
        ' Zero means no grid row has been clicked since the last action.
        If txtiD2.Text > 0 Then
            If MsgBox("Ønsker du å slette denne posten?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                LabCon.Execute("Delete From VareMatrBatch Where ID=" & Me.txtiD2.Text)
                GridB.HoldFields()
                GridB.Rebind()
            End If
        Else
            MsgBox("Velg post for sletting.", MsgBoxStyle.Information)
        End If
        ' Clears the selection after every attempt, so the next delete or edit needs a fresh grid
        ' click.
        txtiD2.Text = 0
    End Sub

    Private Sub cmdEditB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEditB.Click
        If txtiD2.Text > 0 Then
            Dim frmM As New frm_MatTann4
            ' ID2 passes the parent material so the child form can link the batch to it.
            frmM.ID = txtiD2.Text
            frmM.ID2 = Me.ID
            frmM.ShowDialog()
            GridB.HoldFields()
            GridB.Rebind()
        Else
            MsgBox("Velg post for endring.", MsgBoxStyle.Information)
        End If
        txtiD2.Text = 0
    End Sub

    Private Sub cmdNewB_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNewB.Click
        ' A batch row needs a parent ID, so an unsaved new material is written first and the key
        ' assigned on Update is read back. Because Me.ID is then positive, a later OK updates this
        ' same row instead of adding a second one.
        If Me.ID <= 0 Then
            rs.AddNew()
            rs.Fields("GruppeID").Value = VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex)
            rs.Fields("Varenr").Value = BNum(txtKode.Text)
            rs.Fields("Tekst").Value = BStr(txtTekst.Text)
            rs.Fields("Innhold").Value = BStr(txtInnhold.Text)
            rs.Update()
            Me.ID = rs.Fields("ID").Value
        End If

        Dim frmM As New frm_MatTann4
        ' ID 0 asks the child form for a new batch row.
        frmM.ID = 0
        frmM.ID2 = Me.ID
        frmM.ShowDialog()
        GridB.HoldFields()
        GridB.Rebind()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo L0
        ' Item data 0 is the placeholder added by SetCbo, so a group must be chosen before saving.
        If VB6.GetItemData(Me.cboGruppe, Me.cboGruppe.SelectedIndex) = 0 Then
            MessageBox.Show("Materialgruppe må velges.", "Velg gruppe", MessageBoxButtons.OK, MessageBoxIcon.Information)
            cboGruppe.Focus()
            Exit Sub
        End If
        ' For an existing material rs is already positioned on its row by Load, so the assignments
        ' below edit it in place; only a new material needs AddNew.
        If Me.ID <= 0 Then
            rs.AddNew()
        End If
        rs.Fields("GruppeID").Value = VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex)
        rs.Fields("VareNr").Value = BStr(txtKode.Text)
        rs.Fields("Tekst").Value = BStr(txtTekst.Text)
        rs.Fields("Innhold").Value = BStr(txtInnhold.Text)
        rs.Fields("KostPris").Value = BNum(txtKostpris.Text)
        rs.Fields("Pris1").Value = BNum(txtPris1.Text)
        rs.Fields("Pris2").Value = BNum(txtPris2.Text)
        rs.Fields("Pris3").Value = BNum(txtPris3.Text)
        rs.Update()

        Me.Close()
        Exit Sub
' On any error the form stays open so the entries are not lost; the rollback runs under Resume
' Next, so an error from it is not raised.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        On Error Resume Next
        LabCon.RollbackTrans()
    End Sub

    Private Sub frm_MatTann2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo L0

        SetCbo()
        With GridB
            .DatabaseName = ConStr

            ' The grid shows only batches whose MatrTypeID equals this material's ID, so a new
            ' material (ID 0) is expected to have none.
            .RecordSource = "Select * From VareMatrBatch Where MatrTypeID=" & ID
            .HoldFields()
            .Rebind()
        End With

        rs = New ADODB.Recordset
        ' For ID 0 this query returns no row, and the record is created later by AddNew in
        ' cmdOK_Click or cmdNewB_Click.
        rs.Open("Select * From VareMatr Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If ID = 0 Then
            ' New materials use the narrow layout; editing widens the form by 382 (342 to 724) and
            ' moves OK and Close 372 to the right (192 to 564, 264 to 636).
            Me.Width = 342
            Me.cmdOK.Left = 192
            Me.cmdClose.Left = 264
            Me.Text = "Nytt materiale"
        Else
            Me.Width = 724
            Me.cmdOK.Left = 564
            Me.cmdClose.Left = 636
            Me.Text = "Endre materiale"

            If Not rs.EOF Then
                Dim i As Short
                ' Selects the combo entry whose item data equals the stored GruppeID, for example
                ' the entry carrying 5 when GruppeID is 5; if none matches, the placeholder chosen
                ' in SetCbo stays selected.
                For i = 0 To Me.cboGruppe.Items.Count - 1 'Gruppekombo
                    If VB6.GetItemData(Me.cboGruppe, i) = rs.Fields("GruppeID").Value Then
                        Me.cboGruppe.SelectedIndex = i
                        Exit For
                    End If
                Next
                If Not IsDBNull(rs.Fields("VareNr").Value) Then txtKode.Text = BStr(rs.Fields("VareNr").Value)
                If Not IsDBNull(rs.Fields("Tekst").Value) Then txtTekst.Text = BStr(rs.Fields("Tekst").Value)
                If Not IsDBNull(rs.Fields("Innhold").Value) Then txtInnhold.Text = BStr(rs.Fields("Innhold").Value)
                ' Null prices are shown as a formatted 0, so the fields always hold a number that
                ' the LostFocus handlers keep valid.
                txtKostpris.Text = IIf(IsDBNull(rs.Fields("KostPris").Value), Format(0, "Standard"), Format(rs.Fields("KostPris").Value, "Standard"))
                txtPris1.Text = IIf(IsDBNull(rs.Fields("Pris1").Value), Format(0, "Standard"), Format(rs.Fields("Pris1").Value, "Standard"))
                txtPris2.Text = IIf(IsDBNull(rs.Fields("Pris2").Value), Format(0, "Standard"), Format(rs.Fields("Pris2").Value, "Standard"))
                txtPris3.Text = IIf(IsDBNull(rs.Fields("Pris3").Value), Format(0, "Standard"), Format(rs.Fields("Pris3").Value, "Standard"))
            End If
        End If
        Exit Sub
' A load failure is reported and the form closes instead of staying open with a half-filled state.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Me.Close()
    End Sub

    Private Sub frm_MatTann2_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        ' Resetting ID makes a reused instance start as a new material.
        ID = 0
        On Error Resume Next
        If rs.State = ADODB.ObjectStateEnum.adStateOpen Then
            ' CancelUpdate drops an AddNew or edit that was never saved, so closing without OK
            ' writes nothing.
            If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
            rs.Close()
        End If
        ' Cancel is written back unchanged, so closing is never blocked here.
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub GridB_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GridB.ClickEvent
        On Error Resume Next
        ' Column 1 of the clicked row is taken as the batch ID used by edit and delete; any error
        ' leaves txtID2 unchanged.
        Dim rd As GridEX20.JSRowData = GridB.GetRowData(GridB.Row)
        txtID2.Text = rd(1)
    End Sub

    Private Sub GridB_RowFormat(ByVal sender As Object, ByVal eventArgs As AxGridEX20.__GridEX_RowFormatEvent) Handles GridB.RowFormat
        ' Column 4 holds a status code: 1, 2 and 3 get a text label, and any other value is shown
        ' blank while the stored value stays the same.
        If eventArgs.rowBuffer(4) = 1 Then
            eventArgs.rowBuffer.DisplayValue(4) = "Til lager"
        ElseIf eventArgs.rowBuffer(4) = 2 Then
            eventArgs.rowBuffer.DisplayValue(4) = "Åpnet"
        ElseIf eventArgs.rowBuffer(4) = 3 Then
            eventArgs.rowBuffer.DisplayValue(4) = "Lukket"
        Else
            eventArgs.rowBuffer.DisplayValue(4) = ""
        End If
    End Sub

    Private Sub txtKostpris_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKostpris.GotFocus
        ' Selecting everything on entry lets typing replace the whole value.
        txtKostpris.SelectAll()
    End Sub

    Private Sub txtKostpris_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKostpris.LostFocus
        ' Normalises the entry on exit: 1234.5 becomes "1,234.50" with en-US settings, and any
        ' non-numeric text becomes the formatted 0. The same rule is repeated for the three price
        ' fields below.
        If IsNumeric(txtKostpris.Text) Then
            txtKostpris.Text = Format(txtKostpris.Text, "Standard")
        Else
            txtKostpris.Text = Format(0, "Standard")
        End If
    End Sub

    Private Sub txtPris1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris1.GotFocus
        txtPris1.SelectAll()
    End Sub

    Private Sub txtPris1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris1.LostFocus
        If IsNumeric(txtPris1.Text) Then
            txtPris1.Text = Format(txtPris1.Text, "Standard")
        Else
            txtPris1.Text = Format(0, "Standard")
        End If
    End Sub

    Private Sub txtPris2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris2.GotFocus
        txtPris2.SelectAll()
    End Sub

    Private Sub txtPris2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris2.LostFocus
        If IsNumeric(txtPris2.Text) Then
            txtPris2.Text = Format(txtPris2.Text, "Standard")
        Else
            txtPris2.Text = Format(0, "Standard")
        End If
    End Sub

    Private Sub txtPris3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris3.GotFocus
        txtPris3.SelectAll()
    End Sub

    Private Sub txtPris3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris3.LostFocus
        If IsNumeric(txtPris3.Text) Then
            txtPris3.Text = Format(txtPris3.Text, "Standard")
        Else
            txtPris3.Text = Format(0, "Standard")
        End If
    End Sub
End Class
