' Edits one product row in the Vare table, along with its linked materials (lnkVareMatr) and
' ordered procedures (lnkVarePros). Load either inserts a blank row at once or opens an existing
' one, and the recordset rs stays on that row for the form's lifetime so LagreData can write the
' text boxes back into it. When chkProduktPris is unchecked, Summer fills the three prices from
' the linked materials and locks them. Material and procedure buttons write their link rows to the
' database immediately, while the product fields are saved only when OK is answered with Yes.
' IsNew, IsDirty and IsLoaded decide whether OK prompts, whether Cancel deletes, and whether the
' checkbox handler reacts.
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Public Class frm_Produkt
    ' Generelt
    Public ID As Long

    ''' <summary>
    ''' Keyset, optimistic-lock recordset on the single Vare row; it stays open so later handlers
    ''' can edit its fields in memory until LagreData calls Update.
    ''' </summary>
    Dim rs As ADODB.Recordset
    ''' <summary>
    ''' True only when Load inserted the row itself; Cancel then deletes that row and its links, and
    ''' OK's duplicate check does not exclude the form's own ID.
    ''' </summary>
    Dim IsNew As Boolean = False
    ''' <summary>
    ''' Set by every edit and link change; Load clears it last, so its own text writes do not
    ''' trigger a save prompt.
    ''' </summary>
    Dim IsDirty As Boolean = False
    ''' <summary>
    ''' Stays False while Load assigns chkProduktPris.Checked, so the CheckedChanged handler does
    ''' not touch rs or recompute prices mid-load.
    ''' </summary>
    Dim IsLoaded As Boolean = False
    Dim OKSave As Boolean = True

    Private Sub frm_Produkt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rs = New ADODB.Recordset
        If ID = 0 Then ' Nytt produkt
            ' The filter serves only to get an updatable recordset on Vare.
            rs.Open("Select * From Vare Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            IsNew = True
            ' The row is inserted and updated straight away so the product has a real key before
            ' any material or procedure dialog links rows to it.
            rs.AddNew()
            rs.Fields("VareNr").Value = ""
            rs.Fields("Tekst").Value = ""
            rs.Fields("Pris1").Value = 0
            rs.Fields("Pris2").Value = 0
            rs.Fields("Pris3").Value = 0
            rs.Fields("KostPris").Value = 0
            rs.Fields("Mva").Value = False
            rs.Fields("ProduktPris").Value = True
            rs.Update()
            ' Read after Update, this holds the key the database assigned; the material and
            ' procedure links and Cancel's deletes all use it.
            ID = rs.Fields("ID").Value
            rs.Close()
            rs = New ADODB.Recordset
            ' Reopening by ID leaves rs positioned on the new row, exactly as in the edit path, so
            ' later code can treat both cases the same.
            rs.Open("Select * From Vare Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            ' Standardsett
            txtPris1.Text = VB6.Format(0, "Standard")
            txtPris2.Text = VB6.Format(0, "Standard")
            txtPris3.Text = VB6.Format(0, "Standard")
            txtKostpris.Text = VB6.Format(0, "Standard")
            chkMva.Checked = False
            chkProduktPris.Checked = True

            txtVareNr.Focus()
        Else ' Eksisterende produkt
            rs.Open("Select * From Vare Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            ' If no row has this ID, the controls keep their designer defaults and rs stays at
            ' EOF.
            If Not rs.EOF Then
                txtVareNr.Text = BStr(rs.Fields("VareNr").Value)
                txtTekst.Text = BStr(rs.Fields("Tekst").Value)
                txtPris1.Text = VB6.Format(BNum(rs.Fields("Pris1").Value), "Standard")
                txtPris2.Text = VB6.Format(BNum(rs.Fields("Pris2").Value), "Standard")
                txtPris3.Text = VB6.Format(BNum(rs.Fields("Pris3").Value), "Standard")
                txtKostpris.Text = VB6.Format(BNum(rs.Fields("KostPris").Value), "Standard")
                chkMva.Checked = rs.Fields("Mva").Value
                chkProduktPris.Checked = rs.Fields("ProduktPris").Value

                txtVareNr.Focus()
            End If
        End If

        ' Order matters: the grids load first, IsLoaded is then set, Summer may overwrite the
        ' prices from materials, and IsDirty is cleared last because Summer's text writes fire
        ' TextChanged.
        FillmGrid()
        FillpGrid()
        IsLoaded = True
        Summer(chkProduktPris.Checked)
        IsDirty = False
    End Sub

    Private Sub txtPris1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris1.GotFocus
        txtPris1.SelectAll()
    End Sub

    ''' <summary>
    ''' Normalises the box on leaving it; a non-numeric entry becomes zero. With the "Standard"
    ''' format, 1234.5 shows as 1,234.50 in a US culture, with separators following the current
    ''' culture.
    ''' </summary>
    Private Sub txtPris1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris1.LostFocus
        If IsNumeric(txtPris1.Text) Then
            txtPris1.Text = VB6.Format(txtPris1.Text, "Standard")
        Else
            txtPris1.Text = VB6.Format(0, "Standard")
        End If
    End Sub
    Private Sub txtPris2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris2.GotFocus
        txtPris2.SelectAll()
    End Sub

    Private Sub txtPris2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris2.LostFocus
        If IsNumeric(txtPris2.Text) Then
            txtPris2.Text = VB6.Format(txtPris2.Text, "Standard")
        Else
            txtPris2.Text = VB6.Format(0, "Standard")
        End If
    End Sub
    Private Sub txtPris3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris3.GotFocus
        txtPris3.SelectAll()
    End Sub

    Private Sub txtPris3_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris3.LostFocus
        If IsNumeric(txtPris3.Text) Then
            txtPris3.Text = VB6.Format(txtPris3.Text, "Standard")
        Else
            txtPris3.Text = VB6.Format(0, "Standard")
        End If
    End Sub
    Private Sub txtKostPris_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKostpris.GotFocus
        txtKostpris.SelectAll()
    End Sub
    Private Sub txtkostprisPris_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKostpris.LostFocus
        If IsNumeric(txtKostpris.Text) Then
            txtKostpris.Text = VB6.Format(txtKostpris.Text, "Standard")
        Else
            txtKostpris.Text = VB6.Format(0, "Standard")
        End If
    End Sub

    ''' <summary>
    ''' Copies every control into rs and commits inside a transaction on LabCon. Because Load has
    ''' already replaced an ID of 0, rs is normally updated in place.
    ''' </summary>
    Private Sub LagreData()
        LabCon.BeginTrans()
        If ID = 0 Then
            rs.AddNew()
        End If
        rs.Fields("VareNr").Value = BStr(txtVareNr.Text)
        rs.Fields("Tekst").Value = BStr(txtTekst.Text)
        rs.Fields("Pris1").Value = BNum(txtPris1.Text)
        rs.Fields("Pris2").Value = BNum(txtPris2.Text)
        rs.Fields("Pris3").Value = BNum(txtPris3.Text)

        ' Pris1b to Pris3b keep the last manually entered prices. They are stored only in
        ' product-price mode, so material-derived sums never overwrite them.
        If chkProduktPris.Checked Then
            rs.Fields("Pris1b").Value = BNum(txtPris1.Text)
            rs.Fields("Pris2b").Value = BNum(txtPris2.Text)
            rs.Fields("Pris3b").Value = BNum(txtPris3.Text)
        End If

        rs.Fields("KostPris").Value = BNum(txtKostpris.Text)
        rs.Fields("Mva").Value = chkMva.Checked
        rs.Fields("ProduktPris").Value = chkProduktPris.Checked
        rs.Update()
        LabCon.CommitTrans()
    End Sub

    ''' <summary>
    ''' PP True means manual prices: the three boxes stay editable and keep their text. False sums
    ''' Pris1 to Pris3 of every material linked to this product, counting nulls as 0, and makes the
    ''' boxes read-only. Example: two linked materials with Pris1 100 and 50.5 give txtPris1
    ''' "150.50". The query matches the one in FillmGrid.
    ''' </summary>
    Private Sub Summer(ByVal PP As Boolean)
        Dim tots1 As Double = 0
        Dim tots2 As Double = 0
        Dim tots3 As Double = 0

        Dim trs As New ADODB.Recordset

        If Not PP Then
            txtPris1.ReadOnly = True
            txtPris2.ReadOnly = True
            txtPris3.ReadOnly = True
            trs.Open("SELECT lnkVareMatr.ID, " & _
            "MatrGruppe.Tekst AS Gruppe, VareMatr.Tekst, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3 " & _
            "FROM (VareMatr INNER JOIN lnkVareMatr ON VareMatr.ID = lnkVareMatr.MatrID) " & _
            "INNER JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID " & _
            "WHERE (((lnkVareMatr.VareID)=" & ID & "));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            While Not trs.EOF
                tots1 = tots1 + IIf(IsDBNull(trs.Fields("Pris1").Value), 0, trs.Fields("Pris1").Value)
                tots2 = tots2 + IIf(IsDBNull(trs.Fields("Pris2").Value), 0, trs.Fields("Pris2").Value)
                tots3 = tots3 + IIf(IsDBNull(trs.Fields("Pris3").Value), 0, trs.Fields("Pris3").Value)
                trs.MoveNext()
            End While
            trs.Close()
            txtPris1.Text = VB6.Format(tots1, "Standard")
            txtPris2.Text = VB6.Format(tots2, "Standard")
            txtPris3.Text = VB6.Format(tots3, "Standard")


        Else
            txtPris1.ReadOnly = False
            txtPris2.ReadOnly = False
            txtPris3.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Unchecking stashes the current manual prices in rs's b fields, which are not written until
    ''' LagreData. Checking restores them into the boxes, so switching off and back on returns the
    ''' earlier manual prices.
    ''' </summary>
    Private Sub chkProduktPris_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkProduktPris.CheckedChanged
        If IsLoaded Then
            If chkProduktPris.Checked = False Then
                rs.Fields("Pris1b").Value = BNum(txtPris1.Text)
                rs.Fields("Pris2b").Value = BNum(txtPris2.Text)
                rs.Fields("Pris3b").Value = BNum(txtPris3.Text)
            Else
                txtPris1.Text = VB6.Format(BNum(rs.Fields("Pris1b").Value), "Standard")
                txtPris2.Text = VB6.Format(BNum(rs.Fields("Pris2b").Value), "Standard")
                txtPris3.Text = VB6.Format(BNum(rs.Fields("Pris3b").Value), "Standard")
            End If

            Summer(chkProduktPris.Checked)
            IsDirty = True
        End If
    End Sub

    Private Sub txtVareNr_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVareNr.GotFocus
        txtVareNr.SelectAll()
    End Sub

    Private Sub txtTekst_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTekst.GotFocus
        txtTekst.SelectAll()
    End Sub

    ''' <summary>
    ''' On every tick, both move buttons are enabled whenever a procedure is selected, replacing the
    ''' first/last-row state set by pGrid_Click; the move handlers check the ends themselves.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If BNum(txtPID.Text) = 0 Then
            btnPUp.Enabled = False
            btnPDown.Enabled = False
        Else
            btnPUp.Enabled = True
            btnPDown.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Writes each grid row's position as Prioritet, keyed by cell 0, the link row's ID from
    ''' FillpGrid's column order.
    ''' </summary>
    Private Sub SetNewProsSortOrder()
        Dim I As Integer

        For I = 1 To pGrid.RowCount
            Dim mRow As Janus.Windows.GridEX.GridEXRow
            mRow = pGrid.GetRow(I)

            LabCon.Execute("Update lnkVarePros Set Prioritet=" & I & "Where ID=" & mRow.Cells(0).Value)
        Next
    End Sub

    ''' <summary>
    ''' These TextChanged and CheckedChanged handlers only mark the form dirty; the value is checked
    ''' on OK.
    ''' </summary>
    Private Sub txtVareNr_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVareNr.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtTekst_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTekst.TextChanged
        IsDirty = True
    End Sub

    Private Sub chkMva_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMva.CheckedChanged
        IsDirty = True
    End Sub

    Private Sub txtKostpris_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKostpris.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtPris1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris1.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtPris2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris2.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtPris3_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris3.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Product numbers must be unique. A new product is checked against all rows, while an existing
    ''' one excludes its own ID. Single quotes are doubled so a quote typed in the number stays part
    ''' of the literal.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim trs As New ADODB.Recordset
        If IsNew Then
            trs.Open("Select ID,VareNr From Vare Where VareNr='" & Replace(txtVareNr.Text, "'", "''") & "'", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            trs.Open("Select ID,VareNr From Vare Where ID <> " & ID & " AND VareNr='" & Replace(txtVareNr.Text, "'", "''") & "'", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        End If
        ' On a duplicate the form stays open; otherwise it closes. Declining the prompt closes
        ' without LagreData, and a new product's inserted row remains.
        If Not trs.EOF Then
            MessageBox.Show("Produktnr. er allerde i bruk!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtVareNr.Focus()
        Else
            If IsDirty Then
                If MessageBox.Show("Lagre endringer?", "Lagre?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LagreData()
                End If
            End If
            Me.Close()
        End If
        trs.Close()
    End Sub

    ''' <summary>
    ''' For a new product, the row and all its links are removed in one transaction. For an existing
    ''' one, link changes already committed by the add, delete and move buttons remain.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        If IsNew Then
            LabCon.BeginTrans()
            LabCon.Execute("Delete From Vare Where ID=" & ID)
            LabCon.Execute("Delete From lnkVarePros Where VareID=" & ID)
            LabCon.Execute("Delete From lnkVareMatr Where VareID=" & ID)
            LabCon.CommitTrans()
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog receives this product's key and writes links itself. Afterwards the grid is
    ''' reloaded, the selection is cleared and prices are re-summed, because materials drive the
    ''' price when product-price mode is off.
    ''' </summary>
    Private Sub btnMAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMAdd.Click
        Dim tfrm As New frm_ProduktMaterial

        tfrm.VareID = ID
        tfrm.ShowDialog()
        FillmGrid()
        txtMID.Text = 0
        Summer(chkProduktPris.Checked)
        IsDirty = True
    End Sub

    Private Sub btnMDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMDelete.Click
        ' txtMID holds the link ID chosen in mGrid_Click, or 0 for none; VB converts the text for
        ' the numeric comparison.
        If txtMID.Text > 0 Then
            LabCon.BeginTrans()
            LabCon.Execute("Delete From lnkVareMatr Where ID=" & txtMID.Text)
            LabCon.CommitTrans()
            FillmGrid()
            txtMID.Text = 0
            Summer(chkProduktPris.Checked)
            IsDirty = True
        End If
    End Sub

    Private Sub btnPAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPAdd.Click
        Dim tfrm As New frm_ProduktProsedyre

        tfrm.VareID = ID
        tfrm.ShowDialog()
        FillpGrid()
        txtPID.Text = 0
        IsDirty = True
    End Sub

    Private Sub btnPDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDelete.Click
        Dim trs As ADODB.Recordset
        Dim I As Integer = 1

        ' After deleting, the remaining procedures are renumbered 1..n in their current order so
        ' the up/down swap logic sees contiguous priorities. Example: priorities 1, 2, 3 with 2
        ' deleted become 1, 2.
        If txtPID.Text > 0 Then
            LabCon.BeginTrans()
            LabCon.Execute("Delete From lnkVarePros Where ID=" & txtPID.Text)
            LabCon.CommitTrans()

            trs = New ADODB.Recordset
            trs.Open("SELECT ID,Prioritet FROM lnkVarePros WHERE VareID= " & ID & " Order By Prioritet", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            While Not trs.EOF
                trs.Fields("Prioritet").Value = I
                trs.Update()
                I = I + 1
                trs.MoveNext()
            End While

            FillpGrid()
            txtPID.Text = 0
            IsDirty = True
        End If
    End Sub

    ''' <summary>
    ''' Swaps the selected procedure's Prioritet with the row above it. Grid order equals Prioritet
    ''' order (FillpGrid sorts by it), and Cells(2) is the Prioritet column. Example: the row at
    ''' grid index 2 with Prioritet 3 gets 2, and the row at index 1 gets 3. Any exception, such as
    ''' having no current row, ends the handler silently.
    ''' </summary>
    Private Sub btnPUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPUp.Click
        Dim mRow As Janus.Windows.GridEX.GridEXRow
        Dim iPrio As Integer
        Dim iRow As Integer
        Try
            iRow = pGrid.Row
            mRow = pGrid.GetRow(iRow)
            iPrio = mRow.Cells(2).Value

            ' Priority 1 is already at the top, so nothing is swapped.
            If iPrio - 1 < 1 Then
                Exit Sub
            End If

            LabCon.Execute("Update lnkVarePros Set Prioritet=" & iPrio - 1 & "Where ID=" & mRow.Cells(0).Value)
            mRow = pGrid.GetRow(iRow - 1)
            LabCon.Execute("Update lnkVarePros Set Prioritet=" & iPrio & "Where ID=" & mRow.Cells(0).Value)
            FillpGrid()
            ' Reselects the moved procedure after the reload so repeated clicks keep moving the
            ' same item.
            pGrid.Row = iRow - 1
            IsDirty = True
        Catch ex As Exception

        End Try
    End Sub

    Private Sub btnPDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPDown.Click
        Dim mRow As Janus.Windows.GridEX.GridEXRow
        Dim iPrio As Integer
        Dim iRow As Integer
        Try
            iRow = pGrid.Row
            mRow = pGrid.GetRow(iRow)
            iPrio = mRow.Cells(2).Value

            ' Since priorities run 1..RowCount, a priority of RowCount is the last row and cannot
            ' move down.
            If iPrio + 1 > pGrid.RowCount Then
                Exit Sub
            End If

            LabCon.Execute("Update lnkVarePros Set Prioritet=" & iPrio + 1 & "Where ID=" & mRow.Cells(0).Value)
            mRow = pGrid.GetRow(iRow + 1)
            LabCon.Execute("Update lnkVarePros Set Prioritet=" & iPrio & "Where ID=" & mRow.Cells(0).Value)
            FillpGrid()
            pGrid.Row = iRow + 1
            IsDirty = True
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Runs the material query through ADO and copies the recordset into a DataTable with
    ''' OleDbDataAdapter.Fill. A new DataSet is built on each call, so the grid rebinds to fresh
    ''' data.
    ''' </summary>
    Private Sub FillmGrid()
        Dim mSqlStr As String
        Dim prt As System.Data.OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim trs As ADODB.Recordset

        mSqlStr = "SELECT lnkVareMatr.ID, " & _
        "MatrGruppe.Tekst AS Gruppe, VareMatr.Tekst, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3 " & _
        "FROM (VareMatr INNER JOIN lnkVareMatr ON VareMatr.ID = lnkVareMatr.MatrID) " & _
        "INNER JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID " & _
        "WHERE (((lnkVareMatr.VareID)=" & ID & "))"

        trs = New ADODB.Recordset
        trs.Open(mSqlStr, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        prt = New System.Data.OleDb.OleDbDataAdapter
        ds = New DataSet
        prt.Fill(ds, trs, "result")
        mGrid.DataSource = ds.Tables("result")
    End Sub

    Private Sub FillpGrid()
        Dim mSqlStr As String
        Dim prt As System.Data.OleDb.OleDbDataAdapter
        Dim ds As DataSet
        Dim trs As ADODB.Recordset

        ' The column order ID, Prosedyre, Prioritet is relied on by the Cells(0) and Cells(2)
        ' indexes in the move, sort and click handlers.
        mSqlStr = "SELECT ID, Prosedyre, Prioritet, ProsedyreID, VareID " & _
        "FROM lnkVarePros " & _
        "WHERE VareID = " & ID & " ORDER BY Prioritet"

        trs = New ADODB.Recordset
        trs.Open(mSqlStr, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        prt = New System.Data.OleDb.OleDbDataAdapter
        ds = New DataSet
        prt.Fill(ds, trs, "result")
        pGrid.DataSource = ds.Tables("result")
    End Sub

    ''' <summary>
    ''' Stores the selected material's link ID for btnMDelete; with several selected, the last one
    ''' wins.
    ''' </summary>
    Private Sub mGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mGrid.Click
        Dim mItem As Janus.Windows.GridEX.GridEXSelectedItem

        For Each mItem In mGrid.SelectedItems
            txtMID.Text = mItem.GetRow.Cells(0).Value
        Next
    End Sub

    ''' <summary>
    ''' Enables move buttons by position with zero-based rows: the first row allows only down, the
    ''' last only up, and middle rows allow both. A single row counts as first, so only down is
    ''' enabled. On Error Resume Next lets the handler continue past any failing grid call.
    ''' </summary>
    Private Sub pGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pGrid.Click
        Dim mItem As Janus.Windows.GridEX.GridEXSelectedItem

        On Error Resume Next
        btnPUp.Enabled = False
        btnPDown.Enabled = False

        If pGrid.RowCount > 0 Then
            If pGrid.Row = 0 Then
                btnPDown.Enabled = True
            ElseIf pGrid.Row = pGrid.RowCount - 1 Then
                btnPUp.Enabled = True
            Else
                btnPUp.Enabled = True
                btnPDown.Enabled = True
            End If
        Else
            txtPID.Text = 0
        End If

        ' The selected procedure's link ID goes into txtPID for delete, and the timer uses it to
        ' enable the move buttons.
        For Each mItem In pGrid.SelectedItems
            txtPID.Text = mItem.GetRow.Cells(0).Value
        Next
    End Sub


End Class
