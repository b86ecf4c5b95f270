' Lets the user link a material to the product whose ID is in VareID. Loading the form fills the
' group combo box, and choosing a group rebinds the grid to that group's materials. Clicking a
' grid row copies its ID into txtID, and the select button inserts a lnkVareMatr row pairing
' VareID with that ID.
Imports ADODB
Imports GridEX20
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_ProduktMaterial

    ''' <summary>
    ''' Written as VareID in each new link row; the form never assigns it, so it must be set before
    ''' select is pressed.
    ''' </summary>
    Public VareID As Long

    Private Sub frm_ProduktMaterial_Load(sender As Object, e As EventArgs) Handles Me.Load
        SetCbo()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub SetCbo()
        Dim rs As New Recordset

        ' Errors are suppressed for the rest of this method.
        On Error Resume Next

        cboGruppe.Items.Clear()
        ' Item data 0 stands for all groups, which the grid handler turns into a GruppeID >= 0
        ' filter instead of a single group.
        cboGruppe.Items.Add(New VB6.ListBoxItem("<Alle grupper>", 0))

        rs.Open("Select * From MatrGruppe Order by Tekst;", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        If Not rs.EOF Then
            Do While Not rs.EOF
                ' Groups with empty text get no entry.
                If Len(rs("Tekst").Value) > 0 Then
                    cboGruppe.Items.Add(New VB6.ListBoxItem(BStr(rs("Tekst").Value), CInt(rs("ID").Value)))
                End If

                rs.MoveNext()
            Loop
        End If

        ' Moving from the -1 index left by Clear to 0 raises SelectedIndexChanged, which performs
        ' the first grid load.
        cboGruppe.SelectedIndex = 0

        rs.Close()
    End Sub

    Private Sub cboGruppe_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGruppe.SelectedIndexChanged
        Grid.DatabaseName = ConStr

        ' The LEFT JOIN keeps materials whose group is missing from MatrGruppe, with MTekst left
        ' empty.
        If VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) = 0 Then
            Grid.RecordSource = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3 FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID) >= 0));"
        Else
            Grid.RecordSource = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3 FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
        End If

        Grid.HoldFields()
        Grid.Rebind()

    End Sub

    Private Sub Grid_ClickEvent(sender As Object, e As EventArgs) Handles Grid.ClickEvent
        Dim row As JSRowData

        On Error Resume Next

        row = Grid.GetRowData(Grid.Row)
        ' Column 1 here is what the select button later stores as MatrID.
        txtID.Text = row.Value(1)

    End Sub

    Private Sub cmdSelect_Click(sender As Object, e As EventArgs) Handles cmdSelect.Click
        LabCon.BeginTrans()

        Dim rs As New Recordset

        ' This recordset serves only as a base for AddNew.
        rs.Open("Select * From lnkVareMatr Where ID=0", ConStr, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()

        rs("VareID").Value = VareID
        rs("MatrID").Value = txtID.Text

        rs.Update()
        LabCon.CommitTrans()
        rs.Close()

        ' The form closes only after the link row is committed.
        Me.Close()
    End Sub
End Class
