''' <summary>
''' Edits one product line of the Journal table together with the material rows in JournalMatr that
''' are linked to it by LinkID, and keeps the line's price, discount and fee figures consistent with
''' those materials. Load reads the row into the text boxes and binds the material grid. Calc then
''' fills in price, discount and fee, and Lagre writes the row back and regenerates its discount
''' line inside one transaction on LabCon. Every material add, edit or delete rebinds the grid and
''' calls Calc again. When isAutoLoad is set, the form recalculates, saves and closes without being
''' shown.
''' </summary>
Public Class frm_ProduktNotaEndre
    ''' <summary>
    ''' Primary key of the Journal row being edited; it is also the LinkID for its material rows and
    ''' discount lines.
    ''' </summary>
    Public ID As Integer
    Public KID As Long
    Public iType As Integer
    ''' <summary>
    ''' Set by the caller before showing the form to run a hidden recalculate-and-save pass.
    ''' </summary>
    Public isAutoLoad As Boolean = False
    ''' <summary>
    ''' Open Journal row that is shared by Load, the ProduktPris checkbox handler and cmdMNew; Lagre
    ''' replaces it with a fresh recordset.
    ''' </summary>
    Dim rs As ADODB.Recordset
    ''' <summary>
    ''' Stays False while Load fills the checkboxes, so their CheckedChanged handlers do not
    ''' recalculate or write half-loaded values.
    ''' </summary>
    Dim isLoaded As Boolean = False

    Private Sub frm_ProduktNotaEndre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If isAutoLoad Then Me.Visible = False

        rs = New ADODB.Recordset
        rs.Open("Select * From Journal Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            txtVareNr.Text = BStr(rs.Fields("VareNr").Value)
            txtBesk.Text = BStr(rs.Fields("Tekst").Value)
            txtAntall.Text = BNum(rs.Fields("Ant").Value)
            txtPris.Text = BNum(rs.Fields("Pris").Value)
            txtRabatt.Text = BNum(rs.Fields("Rabatt").Value)
            txtHon.Text = BNum(rs.Fields("Hon").Value)
            chkMva.Checked = rs.Fields("Mva").Value
            chkProduktPris.Checked = rs.Fields("ProduktPris").Value
        End If
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "SELECT ID, LinkID, Tekst, Batch, Farge, Ant, Pris, Rabatt, Hon FROM JournalMatr WHERE (LinkID = " & ID & ")"
        Grid.HoldFields()
        Grid.Rebind()

        isLoaded = True
        ' Calc runs only after the grid is bound, because material mode sums the rows from
        ' Grid.RecordSource.
        Calc()

        ' Auto mode saves the recalculated figures straight away, and any error raised while
        ' closing the hidden form is ignored.
        If isAutoLoad Then
            Lagre()
            Try
                Me.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Lagre()
        Me.Close()
    End Sub

    ''' <summary>
    ''' When ProduktPris is checked, the fee comes from the typed quantity, price and discount
    ''' percent, and the fields stay editable. For example, Ant 2, Pris 150 and Rabatt 10 give 300 -
    ''' 30 = 270. When it is unchecked, the fields lock and are derived from the material rows
    ''' instead.
    ''' </summary>
    Private Sub Calc()
        Dim xsum As Double = 0.0
        Dim xpris As Double = 0.0
        Dim xrabatt As Double = 0.0
        Dim Rab As Double = 0.0

        If chkProduktPris.Checked = True Then

            txtPris.ReadOnly = False
            txtRabatt.ReadOnly = False
            txtHon.ReadOnly = False

            If BNum(txtRabatt.Text) <> 0 Then
                txtHon.Text = BNum(txtAntall.Text) * BNum(txtPris.Text) - BNum(txtAntall.Text) * BNum(txtPris.Text) / 100 * BNum(txtRabatt.Text)
            Else
                txtHon.Text = BNum(txtAntall.Text) * BNum(txtPris.Text)
            End If
        Else

            txtPris.ReadOnly = True
            txtRabatt.ReadOnly = True
            txtHon.ReadOnly = True

            Dim RS As New ADODB.Recordset
            RS.Open(Grid.RecordSource, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' Adds up list value (Ant*pris) and discount amount over every material row; the
            ' summed Hon column is not displayed.
            While RS.EOF = False
                xsum = xsum + RS.Fields("Hon").Value
                xpris = xpris + (RS.Fields("Ant").Value * RS.Fields("pris").Value)
                If RS.Fields("Rabatt").Value <> 0 Then
                    Rab = Rab + ((RS.Fields("Ant").Value * RS.Fields("pris").Value) / 100) * RS.Fields("Rabatt").Value
                End If
                RS.MoveNext()
            End While

            ' The material list value per unit becomes the line's unit price, and both totals are
            ' then scaled by the line quantity. For example, rows 1×100 at 10% and 2×50 at 0% give
            ' Pris 200 and discount 10. With Antall 3 this becomes 600 and 30, so Rabatt shows
            ' 30/6 = 5 and Hon shows 570.
            txtPris.Text = xpris
            xpris = xpris * BNum(txtAntall.Text)
            Rab = Rab * BNum(txtAntall.Text)
            ' A zero discount skips the division, which also avoids dividing by a zero list value.
            If Rab <> 0 Then
                txtRabatt.Text = Rab / (xpris / 100)
            Else
                txtRabatt.Text = 0
            End If


            txtHon.Text = xpris - Rab
        End If

    End Sub

    Private Sub txtAntall_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAntall.LostFocus
        Calc()
    End Sub

    Private Sub txtPris_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPris.LostFocus
        Calc()
    End Sub

    ''' <summary>
    ''' Opens the material picker for a new row (ID 0), keyed to this journal row's form, customer
    ''' and product. After it closes, the grid reloads, the selection is cleared and totals are
    ''' recomputed.
    ''' </summary>
    Private Sub cmdMNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMNew.Click
        Dim MV As New frm_MatVelg
        MV.ID = 0
        MV.TSkjemaID = rs.Fields("TSkjemaID").Value
        MV.LinkID = rs.Fields("ID").Value
        MV.KundeID = rs.Fields("KID").Value
        MV.VareID = rs.Fields("VareID").Value
        MV.ShowDialog()
        Grid.HoldFields()
        Grid.Rebind()
        txtID.Text = 0
        Calc()
    End Sub

    Private Sub cmdMDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMDelete.Click
        ' txtID holds the selected material row's ID, and 0 means nothing is selected.
        If txtID.Text > 0 Then
            ' The confirmation defaults to No, and the row is deleted directly on LabCon outside
            ' any transaction.
            If MessageBox.Show("Slette Materiale?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                LabCon.Execute("Delete From JournalMatr Where ID=" & CLng(txtID.Text))
                Grid.HoldFields()
                Grid.Rebind()
                txtID.Text = 0
                Calc()
            End If
        Else
            MessageBox.Show("Velg Material", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub Grid_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.ClickEvent
        ' Errors are ignored, so a click that yields no row data leaves the previous selection in
        ' txtID.
        On Error Resume Next
        Dim rd As GridEX20.JSRowData

        rd = Grid.GetRowData(Grid.Row)
        ' Stores column 1 of the clicked row in txtID, which the edit and delete buttons use as
        ' the JournalMatr ID.
        txtID.Text = rd.Value(1)
    End Sub

    Private Sub txtRabatt_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRabatt.LostFocus
        Calc()
    End Sub

    Private Sub cmdMEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMEdit.Click
        If txtID.Text > 0 Then
            Dim frmMat As New frm_MatEndre
            frmMat.ID = txtID.Text
            frmMat.ShowDialog()
            Grid.HoldFields()
            Grid.Rebind()
            Calc()
        End If

    End Sub

    ''' <summary>
    ''' Selects the row exactly as a single click does, then opens the material editor for it.
    ''' </summary>
    Private Sub Grid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DblClick
        On Error Resume Next
        Dim rd As GridEX20.JSRowData

        rd = Grid.GetRowData(Grid.Row)
        txtID.Text = rd.Value(1)

        If txtID.Text > 0 Then
            Dim frmMat As New frm_MatEndre
            frmMat.ID = txtID.Text
            frmMat.ShowDialog()
            Grid.HoldFields()
            Grid.Rebind()
            Calc()
        End If
    End Sub

    Private Sub chkProduktPris_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkProduktPris.CheckedChanged
        If isLoaded = True Then
            Calc()
            ' The ProduktPris flag is written to the database at once rather than waiting for OK.
            If rs.EOF = False Or rs.BOF Then
                rs.Fields("ProduktPris").Value = chkProduktPris.Checked
                rs.Update()
            End If
        End If
    End Sub

    Private Sub chkMva_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMva.CheckedChanged
        If isLoaded = True Then
            Calc()
        End If
    End Sub

    ''' <summary>
    ''' Re-reads the Journal row, copies the form values into it and rebuilds its discount line, all
    ''' inside one LabCon transaction. Nothing is saved if the row no longer exists.
    ''' </summary>
    Private Sub Lagre()
        rs = New ADODB.Recordset
        rs.Open("Select * From Journal Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then

            LabCon.BeginTrans()

            rs.Fields("VareNr").Value = BStr(txtVareNr.Text)
            rs.Fields("Tekst").Value = BStr(txtBesk.Text)
            rs.Fields("Ant").Value = BNum(txtAntall.Text)
            rs.Fields("Pris").Value = BNum(txtPris.Text)
            rs.Fields("Rabatt").Value = BNum(txtRabatt.Text)
            rs.Fields("Hon").Value = BNum(txtHon.Text)
            rs.Fields("Mva").Value = chkMva.Checked

            Dim Rs1 As ADODB.Recordset
            Dim xLinje As Integer
            Dim sum As Double = BNum(txtAntall.Text) * BNum(txtPris.Text)
            ' Existing discount lines of both codes for this row are removed first, so repeated
            ' saves never leave more than one.
            LabCon.Execute("Delete From Journal Where Kode=" & oKodeMvaRab & " And LinkID=" & ID)
            LabCon.Execute("Delete From Journal Where Kode=" & oKodeNonMvaRab & " And LinkID=" & ID)
            Dim Rab As Double
            ' Discount amount is list value times percent. For example, Ant 3, Pris 200 and Rabatt
            ' 5 give 600/100*5 = 30.
            If BNum(txtRabatt.Text) > 0 Then
                Rab = (sum / 100) * BNum(txtRabatt.Text)
            End If

            If chkMva.Checked = True Then

                ' VAT is Hon times Firm.MvaSats percent.
                rs.Fields("MvaBel").Value = ((rs.Fields("Hon").Value / 100) * Firm.MvaSats)

                xLinje = oKodeMvaRab
                If Rab <> 0 Then
                    Rs1 = New ADODB.Recordset
                    ' A query for ID=0 opens an empty updatable recordset that serves only as a
                    ' target for AddNew.
                    Rs1.Open("Select * From journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    Rs1.AddNew()
                    Rs1.Fields("WID").Value = Wkr.ID
                    Rs1.Fields("LinkID").Value = rs.Fields("ID").Value
                    Rs1.Fields("TSkjemaID").Value = rs.Fields("TSkjemaID").Value
                    Rs1.Fields("Fakturert").Value = -1
                    Rs1.Fields("Status").Value = "F"
                    Rs1.Fields("Dato").Value = dFormat(Now())
                    ' The discount line carries the amount as a negative fee and negative VAT, and
                    ' it is marked as already invoiced with status F.
                    Rs1.Fields("Hon").Value = Rab * -1
                    Rs1.Fields("MvaBel").Value = (Rab / 100 * Firm.MvaSats) * -1
                    Rs1.Fields("KID").Value = rs.Fields("KID").Value
                    Rs1.Fields("Kode").Value = oKodeMvaRab
                    Rs1.Fields("Tekst").Value = "Avgiftspliktig rabatt på produkt"
                    Rs1.Update()
                End If
            Else

                ' Without VAT both the product line and its discount line get a VAT amount of 0.
                rs.Fields("MvaBel").Value = 0

                xLinje = oKodeNonMvaRab

                If Rab <> 0 Then
                    Rs1 = New ADODB.Recordset
                    Rs1.Open("Select * From journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    Rs1.AddNew()
                    Rs1.Fields("WID").Value = Wkr.ID
                    Rs1.Fields("LinkID").Value = rs.Fields("ID").Value
                    Rs1.Fields("TSkjemaID").Value = rs.Fields("TSkjemaID").Value
                    Rs1.Fields("Fakturert").Value = -1
                    Rs1.Fields("Status").Value = "F"
                    Rs1.Fields("Dato").Value = dFormat(Now())
                    Rs1.Fields("Hon").Value = Rab * -1
                    Rs1.Fields("MvaBel").Value = 0
                    Rs1.Fields("KID").Value = rs.Fields("KID").Value
                    Rs1.Fields("Kode").Value = oKodeNonMvaRab
                    Rs1.Fields("Tekst").Value = "Avgiftsfri rabatt på produkt"
                    Rs1.Update()
                End If
            End If

            ' The main row's pending field changes are saved here, after the discount line is
            ' inserted, and then the transaction commits.
            rs.Fields("ProduktPris").Value = chkProduktPris.Checked
            rs.Update()
            LabCon.CommitTrans()
        End If
    End Sub

End Class
