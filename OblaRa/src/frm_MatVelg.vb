' Lets the user pick a material from a grid, filtered by material group and priced by the
' customer's price group, then writes the choice as a new JournalMatr row. The caller sets the
' public IDs before showing the form. Load reads the price group and fills the group list.
' Selecting the first list entry there raises SelectedIndexChanged, which binds the grid. A grid
' click copies the row's ID into txtID, and cmdSelect reads that ID, copies the caller's IDs into
' the new row and closes the form.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frm_MatVelg
	Inherits System.Windows.Forms.Form
    Public ID As Long
    ''' <summary>
    ''' VareID, TSkjemaID, LinkID and KundeID are copied unchanged into the new JournalMatr row;
    ''' KundeID is also used at load to find the price group.
    ''' </summary>
    Public VareID As Long
    Public TSkjemaID As Long
    Public LinkID As Long
    Public KundeID As Long
    ''' <summary>
    ''' Set once at load: 2 selects the Pris2 column, 3 selects Pris3, and any other value (0, 1 or
    ''' unknown) falls back to Pris1, both in the grid query and in the saved row.
    ''' </summary>
    Private PrisGruppe As Integer

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

    Private Sub SetCbo()
        ' Setter verdier i kombolisten og velger default verdi
        Dim RsCbo As New ADODB.Recordset
        ' Any database error below is ignored, so the list can end up holding only the "<Alle
        ' grupper>" entry.
        On Error Resume Next

        Me.cboGruppe.Items.Clear()
        ' Item data 0 is the marker SelectedIndexChanged uses to drop the group filter; real
        ' groups carry their table ID.
        Me.cboGruppe.Items.Add(New VB6.ListBoxItem("<Alle grupper>", 0))
        RsCbo.Open("Select * From MatrGruppe Order by Tekst;", LabCon, ADODB.CursorTypeEnum.adOpenStatic, ADODB.LockTypeEnum.adLockReadOnly)
        If Not RsCbo.EOF Then
            Do While Not RsCbo.EOF
                ' Groups with empty text are left out of the list.
                If Len(RsCbo.Fields("Tekst").Value) > 0 Then
                    Me.cboGruppe.Items.Add(New VB6.ListBoxItem(BStr(RsCbo.Fields("Tekst").Value), CType(RsCbo.Fields("ID").Value, Integer)))
                End If
                RsCbo.MoveNext()
            Loop
        End If
        ' Changing the index from -1 after Clear raises SelectedIndexChanged, which performs the
        ' first grid load.
        Me.cboGruppe.SelectedIndex = 0
        RsCbo.Close()
    End Sub

    Private Sub cboGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGruppe.SelectedIndexChanged
        Dim sSQL As String
        Grid.DatabaseName = ConStr

        ' Item data 0 gives the GruppeID >= 0 condition; any other value filters on that ID, e.g.
        ' item data 5 gives GruppeID=5. Every variant aliases the chosen price column as Pris, so
        ' the grid always sees the same column name.
        If VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) = 0 Then
            If PrisGruppe = 0 Or PrisGruppe = 1 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID) >= 0));"
            ElseIf PrisGruppe = 2 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris2 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID) >= 0));"
            ElseIf PrisGruppe = 3 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris3 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID) >= 0));"
            Else
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID) >= 0));"
            End If
        Else
            If PrisGruppe = 0 Or PrisGruppe = 1 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
            ElseIf PrisGruppe = 2 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris2 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
            ElseIf PrisGruppe = 3 Then
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris3 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
            Else
                sSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Pris1 as Pris FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID WHERE(((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
            End If
        End If

        ' The new query is assigned to the grid and Rebind reloads its rows.
        Grid.RecordSource = sSQL
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub Grid_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Grid.ClickEvent
        On Error Resume Next
        With Me.Grid
            ' Column 1 of the clicked row is taken as the material ID; errors such as a click with
            ' no valid row are ignored and leave txtID unchanged.
            Dim mData As GridEX20.JSRowData = .GetRowData(.Row)
            txtID.Text = mData.Value(1)

        End With
    End Sub


    Private Sub frm_MatVelg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before SetCbo, because SetCbo triggers the first grid query, which needs the
        ' price group.
        PrisGruppe = Kunde.PrisGruppe(KundeID)
        Call SetCbo()
    End Sub

    Private Sub cmdSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelect.Click
        ' A material must have been picked first, giving txtID a positive value; otherwise only a
        ' message is shown.
        If CDbl(Me.txtID.Text) > 0 Then
            Dim Rs As New ADODB.Recordset
            Dim Rsm As ADODB.Recordset
            ' The material is read again from VareMatr, so price and text come from the table
            ' rather than from the grid.
            Rs.Open("Select * From VareMatr Where ID=" & Me.txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Rs.EOF Then
                LabCon.BeginTrans()
                Rsm = New ADODB.Recordset
                ' ID=0 opens an updatable recordset used only to append the new row.
                Rsm.Open("Select * From JournalMatr Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Rsm.AddNew()
                Rsm.Fields("LinkID").Value = LinkID
                Rsm.Fields("KID").Value = KundeID
                Rsm.Fields("WID").Value = Wkr.ID
                Rsm.Fields("TSkjemaID").Value = Me.TSkjemaID
                Rsm.Fields("VareID").Value = Me.VareID
                Rsm.Fields("MatrID").Value = BNum(Me.txtID.Text)
                ' Same price-group mapping as the grid query; Pris and Hon both receive the same
                ' price.
                If PrisGruppe = 0 Or PrisGruppe = 1 Then
                    Rsm.Fields("Pris").Value = BNum(Rs.Fields("Pris1").Value)
                    Rsm.Fields("Hon").Value = BNum(Rs.Fields("Pris1").Value)
                ElseIf PrisGruppe = 2 Then
                    Rsm.Fields("Pris").Value = BNum(Rs.Fields("Pris2").Value)
                    Rsm.Fields("Hon").Value = BNum(Rs.Fields("Pris2").Value)
                ElseIf PrisGruppe = 3 Then
                    Rsm.Fields("Pris").Value = BNum(Rs.Fields("Pris3").Value)
                    Rsm.Fields("Hon").Value = BNum(Rs.Fields("Pris3").Value)
                Else
                    Rsm.Fields("Pris").Value = BNum(Rs.Fields("Pris1").Value)
                    Rsm.Fields("Hon").Value = BNum(Rs.Fields("Pris1").Value)
                End If
                Rsm.Fields("Tekst").Value = BStr(Rs.Fields("Tekst").Value)
                Rsm.Fields("Ant").Value = 1
                Rsm.Fields("Dato").Value = dFormat(Now)

                ' Batch and BatchID are both looked up from the chosen material ID.
                Rsm.Fields("Batch").Value = GetOpenBatch(CLng(BNum(Me.txtID.Text)))
                Rsm.Fields("BatchID").Value = GetOpenBatchID(CLng(BNum(Me.txtID.Text)))

                Rsm.Update()
                ' The transaction covers only this single insert and is committed right after
                ' Update.
                LabCon.CommitTrans()
                Rsm.Close()
                ' The form closes only after a row was saved; if the material ID is not found, it
                ' stays open.
                Me.Close()
            End If
            Rs.Close()
        Else
            MessageBox.Show("Velg Material", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

End Class
