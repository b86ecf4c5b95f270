' Lets the user pick one or more products for a customer and posts them to the journal. At load,
' the customer's price group is fetched once. It decides whether Pris1, Pris2 or Pris3 is used for
' the product list and for component rows. The list is requeried whenever the search box changes.
' A grid click copies the selected rows into the edit boxes and counts them; OK then posts either
' each selected row at quantity 1 or the single edited row, writing a journal line, an optional
' negative discount line linked to it and one JournalMatr line per linked material inside
' transactions on LabCon. The caller must set KundeID and TSkjemaID before the form loads.
Imports System.Data.OleDb
Imports ADODB

Public Class frm_ProduktVelg
    ''' <summary>
    ''' Set by the caller before the form is shown. It is written to every journal and material row,
    ''' and passed to Skjema.NoAvID to fill Jobbnr.
    ''' </summary>
    Public TSkjemaID As Long
    ''' <summary>
    ''' Must be set before Load, because Load reads the price group from it. It is also stored as
    ''' KID on every row written.
    ''' </summary>
    Public KundeID As Long
    ''' <summary>
    ''' Cached at load. 2 and 3 select Pris2 and Pris3; 0, 1 and any other value fall back to Pris1,
    ''' both in the list query and for material prices.
    ''' </summary>
    Private PrisGruppe As Integer
    ''' <summary>
    ''' Count of rows selected at the last grid click. It stays 0 until the grid is clicked, which
    ''' sends OK down the single-product branch.
    ''' </summary>
    Private AntallValgt As Integer

    ''' <summary>
    ''' The price group has to be known before HentData runs, because it picks the price column of
    ''' the query.
    ''' </summary>
    Private Sub frm_ProduktVelg_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        PrisGruppe = Kunde.PrisGruppe(KundeID)

        HentData()
    End Sub

    ''' <summary>
    ''' Builds one of eight queries. The price group picks which price column is aliased as Pris,
    ''' and non-empty search text adds a prefix match on VareNr; rows are sorted by Tekst. The
    ''' column order ID, VareNr, Tekst, Pris, Mva, Produktpris is read by index in vGrid_Click and
    ''' btnOK_Click, so it must not change.
    ''' </summary>
    Private Sub HentData(Optional SearchFor As String = "")
        Dim sSQL As String

        If Len(SearchFor) > 0 Then
            ' Doubling single quotes keeps a search like O'Neil inside the SQL string literal. The
            ' trailing % makes it a starts-with match, so AB finds AB12 but not XAB.
            SearchFor = Replace(SearchFor, "'", "''")
            If PrisGruppe = 0 Or PrisGruppe = 1 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris1 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "Where Vare.VareNr Like '" & SearchFor & "%' ORDER BY Vare.Tekst;"
            ElseIf PrisGruppe = 2 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris2 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "Where Vare.VareNr Like '" & SearchFor & "%' ORDER BY Vare.Tekst;"
            ElseIf PrisGruppe = 3 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris3 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "Where Vare.VareNr Like '" & SearchFor & "%' ORDER BY Vare.Tekst;"
            Else
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris1 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "Where Vare.VareNr Like '" & SearchFor & "%' ORDER BY Vare.Tekst;"
            End If
        Else
            ' Without search text the whole Vare table is listed.
            If PrisGruppe = 0 Or PrisGruppe = 1 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris1 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "ORDER BY Vare.Tekst;"
            ElseIf PrisGruppe = 2 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris2 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "ORDER BY Vare.Tekst;"
            ElseIf PrisGruppe = 3 Then
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris3 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "ORDER BY Vare.Tekst;"
            Else
                sSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.Pris1 as Pris, Vare.Mva, Vare.Produktpris " & _
                       "FROM Vare " & _
                       "ORDER BY Vare.Tekst;"
            End If
        End If


        Dim rs As New Recordset
        rs.Open(sSQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Dim oleDa As New OleDb.OleDbDataAdapter
        Dim oleDs As New DataSet

        ' The ADO Recordset is copied into a DataSet table named result through the
        ' OleDbDataAdapter.Fill overload that accepts an ADO Recordset. The grid therefore binds
        ' to a plain DataTable.
        oleDa.Fill(oleDs, rs, "result")

        vGrid.DataSource = oleDs.Tables("result")
    End Sub

    ''' <summary>
    ''' Sum is quantity times price, less the discount percent of that product. Example: 2 × 50 at
    ''' 20 gives 100 − 100 / 100 × 20 = 80. With a discount of 0 or below, the plain product is
    ''' used.
    ''' </summary>
    Private Sub Calc()
        If BNum(txtRabatt.Text) > 0 Then
            txtSum.Text = BNum(txtAntall.Text) * BNum(txtPris.Text) - (BNum(txtAntall.Text) * BNum(txtPris.Text)) / 100 * BNum(txtRabatt.Text)
        Else
            txtSum.Text = BNum(txtAntall.Text) * BNum(txtPris.Text)
        End If
    End Sub

    ''' <summary>
    ''' The sum is refreshed only when quantity, price or discount loses focus, so txtSum lags
    ''' behind an edit until the user leaves the box.
    ''' </summary>
    Private Sub txtAntall_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAntall.LostFocus
        Calc()
    End Sub

    Private Sub txtPris_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPris.LostFocus
        Calc()
    End Sub

    Private Sub txtRabatt_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRabatt.LostFocus
        ' An out-of-range discount keeps focus in the box and skips Calc. txtSum keeps its
        ' previous value until a value from 0 to 100 is entered.
        If BNum(txtRabatt.Text) < 0 Or BNum(txtRabatt.Text) > 100 Then
            MessageBox.Show("Rabatt må være mellom 0 og 100 %", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtRabatt.Focus()
        Else
            Calc()
        End If
    End Sub

    ''' <summary>
    ''' Both branches post the same kinds of rows. The multi branch loads each selected grid row
    ''' into the edit boxes at quantity 1 but keeps whatever discount is in txtRabatt. The single
    ''' branch uses the boxes as the user left them. The form closes afterwards on both branches,
    ''' even when nothing was posted.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim Rabattert As Double = 0
        Dim From_rs As Recordset
        Dim To_rs As Recordset
        Dim Vare_rs As Recordset
        Dim Matr_rs As Recordset
        Dim JId As Long
        Dim KomProd_rs As Recordset

        Dim Kode As Integer
        Dim Total As Double


        ' One transaction covers every selected product, so all their journal, discount and
        ' material rows are committed together after the loop.
        If AntallValgt > 1 Then                     'Hvis flere enn en produkt er valgt
            LabCon.BeginTrans()
            Dim SelItem As Janus.Windows.GridEX.GridEXSelectedItem
            For Each SelItem In vGrid.SelectedItems
                txtID.Text = SelItem.GetRow().Cells(0).Value
                txtVareNr.Text = SelItem.GetRow().Cells(1).Value
                txtBesk.Text = SelItem.GetRow().Cells(2).Value
                txtPris.Text = SelItem.GetRow().Cells(3).Value
                chkMva.Checked = SelItem.GetRow().Cells(4).Value
                chkProduktPris.Checked = SelItem.GetRow().Cells(5).Value
                txtAntall.Text = 1
                ' With quantity forced to 1, Calc leaves txtSum as the row's price less the
                ' current discount.
                Calc()

                If BNum(txtID.Text) > 0 Then                        'Går inn hvis den valgte vare ID er større en 0
                    From_rs = New Recordset                         'Journal
                    ' The ID=0 queries open updatable recordsets that serve only as targets for
                    ' AddNew.
                    From_rs.Open("Select * From Journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    KomProd_rs = New Recordset                      'JournalMatr
                    KomProd_rs.Open("Select * From JournalMatr Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    Vare_rs = New Recordset                         'Vare tabell (Produkt register)
                    Vare_rs.Open("Select * From Vare Where ID=" & txtID.Text, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    ' The Vare lookup only decides whether the row is posted; none of its fields
                    ' are read.
                    If Not Vare_rs.EOF Then
                        From_rs.AddNew()
                        From_rs.Fields("KID").Value = KundeID
                        From_rs.Fields("WID").Value = Wkr.ID
                        From_rs.Fields("TSkjemaID").Value = TSkjemaID
                        From_rs.Fields("Jobbnr").Value = Skjema.NoAvID(TSkjemaID)
                        From_rs.Fields("Kode").Value = oKodeVare
                        From_rs.Fields("Dato").Value = dFormat(Now)
                        From_rs.Fields("Status").Value = "U"
                        From_rs.Fields("VareNr").Value = BStr(txtVareNr.Text)
                        From_rs.Fields("Tekst").Value = BStr(txtBesk.Text)
                        From_rs.Fields("Rabatt").Value = BNum(txtRabatt.Text)
                        From_rs.Fields("Pris").Value = BNum(txtPris.Text)
                        From_rs.Fields("Hon").Value = BNum(txtSum.Text)
                        From_rs.Fields("VareID").Value = BNum(txtID.Text)
                        From_rs.Fields("Ant").Value = BNum(txtAntall.Text)
                        From_rs.Fields("Mva").Value = chkMva.Checked
                        From_rs.Fields("MvaSats").Value = Firm.MvaSats
                        ' VAT is taken from the net sum, and is 0 for a product without VAT.
                        ' Example: 270 at a rate of 25 gives 270 / 100 × 25 = 67.5.
                        From_rs.Fields("MvaBel").Value = IIf(chkMva.Checked, (BNum(txtSum.Text) / 100) * Firm.MvaSats, 0)
                        From_rs.Fields("ProduktPris").Value = chkProduktPris.Checked

                        ' A positive discount forces ProduktPris to 1 and computes the discount
                        ' amount from the undiscounted total. Example: 3 × 100 at 10 gives Total
                        ' 300 and Rabattert 30.
                        If BNum(txtRabatt.Text) > 0 Then
                            From_rs.Fields("ProduktPris").Value = 1
                            Total = (BNum(txtAntall.Text) * BNum(txtPris.Text))
                            Rabattert = (Total / 100) * BNum(txtRabatt.Text)
                        End If

                        From_rs.Update()

                        ' The ID is read after Update, so the new journal row's key can be stored
                        ' as LinkID on the discount and material rows.
                        JId = From_rs.Fields("ID").Value    'Linker ID for Journal inn på UtlegTekst

                        ' A VAT-liable product gets a discount line with negative Hon and negative
                        ' VAT; other products get negative Hon and zero VAT. Either line is
                        ' written only when Rabattert is nonzero. Continuing the example at rate
                        ' 25, the VAT line has Hon −30 and MvaBel −7.5.
                        If chkMva.Checked Then          'Salgsrabatt
                            Kode = oKodeMvaRab
                            If Not Rabattert = 0 Then
                                To_rs = New Recordset
                                To_rs.Open("Select * From journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                                To_rs.AddNew()

                                To_rs.Fields("WID").Value = Wkr.ID
                                To_rs.Fields("LinkID").Value = JId
                                To_rs.Fields("TSkjemaID").Value = TSkjemaID
                                ' The discount line is written with Fakturert -1 and status F,
                                ' while the product line it links to gets status U.
                                To_rs.Fields("Fakturert").Value = -1
                                To_rs.Fields("Status").Value = "F"
                                To_rs.Fields("Dato").Value = dFormat(Now)
                                To_rs.Fields("Hon").Value = Rabattert * (-1)
                                To_rs.Fields("MvaBel").Value = ((Rabattert / 100) * Firm.MvaSats) * (-1)
                                To_rs.Fields("KID").Value = KundeID
                                To_rs.Fields("Kode").Value = oKodeMvaRab
                                To_rs.Fields("Tekst").Value = "Avgiftspliktig rabatt på produkt"

                                To_rs.Update()
                            End If
                        Else                                'Materialrabatt
                            Kode = oKodeNonMvaRab
                            To_rs = New Recordset
                            If Not Rabattert = 0 Then
                                To_rs.Open("Select * From journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                                To_rs.AddNew()

                                To_rs.Fields("WID").Value = Wkr.ID
                                To_rs.Fields("LinkID").Value = JId
                                To_rs.Fields("TSkjemaID").Value = TSkjemaID
                                To_rs.Fields("Fakturert").Value = -1
                                To_rs.Fields("Status").Value = "F"
                                To_rs.Fields("Dato").Value = dFormat(Now)
                                To_rs.Fields("Hon").Value = Rabattert * (-1)
                                To_rs.Fields("MvaBel").Value = 0
                                To_rs.Fields("KID").Value = KundeID
                                To_rs.Fields("Kode").Value = oKodeNonMvaRab
                                To_rs.Fields("Tekst").Value = "Avgiftsfri rabatt på produkt"

                                To_rs.Update()
                            End If
                        End If

                        Matr_rs = New Recordset
                        ' Selects the materials linked to this product through lnkVareMatr. Each
                        ' one becomes a JournalMatr row carrying the journal ID as LinkID.
                        Matr_rs.Open("SELECT VareMatr.* FROM lnkVareMatr INNER JOIN VareMatr ON lnkVareMatr.MatrID = VareMatr.ID WHERE (((lnkVareMatr.VareID)=" & txtID.Text & "));", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                        If Not Matr_rs.EOF Then                       'Once for each Prod..
                            Do While Not Matr_rs.EOF
                                With KomProd_rs
                                    .AddNew()
                                    .Fields("LinkID").Value = JId
                                    .Fields("KID").Value = KundeID
                                    .Fields("WID").Value = Wkr.ID
                                    .Fields("TSkjemaID").Value = TSkjemaID
                                    .Fields("VareID").Value = Matr_rs.Fields("ID").Value
                                    .Fields("MatrID").Value = Matr_rs.Fields("ID").Value
                                    ' Batch and BatchID come from GetOpenBatch and GetOpenBatchID,
                                    ' both keyed on the material ID.
                                    .Fields("Batch").Value = GetOpenBatch(Matr_rs.Fields("ID").Value)
                                    .Fields("BatchID").Value = GetOpenBatchID(Matr_rs.Fields("ID").Value)
                                    .Fields("Dato").Value = dFormat(Now)
                                    .Fields("VareNr").Value = Matr_rs.Fields("VareNr").Value
                                    .Fields("Tekst").Value = Matr_rs.Fields("Tekst").Value
                                    ' Same price-group choice as in HentData, applied to the
                                    ' material's own Pris1, Pris2 and Pris3 columns.
                                    If PrisGruppe = 0 Or PrisGruppe = 1 Then
                                        .Fields("Pris").Value = Matr_rs.Fields("Pris1").Value
                                    ElseIf PrisGruppe = 2 Then
                                        .Fields("Pris").Value = Matr_rs.Fields("Pris2").Value
                                    ElseIf PrisGruppe = 3 Then
                                        .Fields("Pris").Value = Matr_rs.Fields("Pris3").Value
                                    Else
                                        .Fields("Pris").Value = Matr_rs.Fields("Pris1").Value
                                    End If
                                    ' Each material is booked at quantity 1, so Hon simply copies
                                    ' the chosen price.
                                    .Fields("Ant").Value = 1
                                    .Fields("Hon").Value = .Fields("Pris").Value
                                    .Update()
                                End With
                                Matr_rs.MoveNext()
                            Loop
                        End If
                    End If
                End If
            Next
            LabCon.CommitTrans()
        Else                                        'Hvis bare en produkt er valg
            ' Nothing is posted when txtID does not hold a positive ID, but the form still closes
            ' below.
            If BNum(txtID.Text) > 0 Then
                ' Here the journal, discount and material rows of the one product share a single
                ' transaction.
                LabCon.BeginTrans()
                From_rs = New Recordset             'Journal
                From_rs.Open("Select * From Journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                KomProd_rs = New Recordset          'JournalMatr
                KomProd_rs.Open("Select * From JournalMatr Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                Vare_rs = New Recordset             'Vare Registeret
                Vare_rs.Open("Select * From Vare Where ID=" & txtID.Text, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If Not Vare_rs.EOF Then

                    From_rs.AddNew()
                    From_rs.Fields("KID").Value = KundeID
                    From_rs.Fields("WID").Value = Wkr.ID
                    From_rs.Fields("TSkjemaID").Value = TSkjemaID
                    From_rs.Fields("Jobbnr").Value = Skjema.NoAvID(TSkjemaID)
                    From_rs.Fields("Kode").Value = oKodeVare
                    From_rs.Fields("Dato").Value = dFormat(Now)
                    From_rs.Fields("Status").Value = "U"
                    From_rs.Fields("VareNr").Value = BStr(txtVareNr.Text)
                    From_rs.Fields("Tekst").Value = BStr(txtBesk.Text)
                    From_rs.Fields("Rabatt").Value = BNum(txtRabatt.Text)
                    From_rs.Fields("Pris").Value = BNum(txtPris.Text)
                    From_rs.Fields("Hon").Value = BNum(txtSum.Text)
                    From_rs.Fields("VareID").Value = BNum(txtID.Text)
                    From_rs.Fields("Ant").Value = BNum(txtAntall.Text)
                    From_rs.Fields("Mva").Value = chkMva.Checked
                    From_rs.Fields("MvaSats").Value = Firm.MvaSats
                    From_rs.Fields("MvaBel").Value = IIf(chkMva.Checked, (BNum(txtSum.Text) / 100) * Firm.MvaSats, 0)
                    From_rs.Fields("ProduktPris").Value = chkProduktPris.Checked

                    ' Quantity and price may have been edited here. Example: 4 × 25 at 20 gives
                    ' Total 100 and Rabattert 20, while txtSum from Calc holds 80.
                    If BNum(txtRabatt.Text) > 0 Then
                        From_rs.Fields("ProduktPris").Value = 1
                        Total = (BNum(txtAntall.Text) * BNum(txtPris.Text))
                        Rabattert = (Total / 100) * BNum(txtRabatt.Text)
                    End If

                    From_rs.Update()

                    JId = From_rs.Fields("ID").Value    'Linker ID for Journal inn på UtlegTekst

                    If chkMva.Checked Then          'Salgsrabatt
                        Kode = oKodeMvaRab
                        If Not Rabattert = 0 Then
                            To_rs = New Recordset
                            To_rs.Open("Select * From journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                            To_rs.AddNew()

                            To_rs.Fields("WID").Value = Wkr.ID
                            To_rs.Fields("LinkID").Value = JId
                            To_rs.Fields("TSkjemaID").Value = TSkjemaID
                            To_rs.Fields("Fakturert").Value = -1
                            To_rs.Fields("Status").Value = "F"
                            To_rs.Fields("Dato").Value = dFormat(Now)
                            To_rs.Fields("Hon").Value = Rabattert * (-1)
                            To_rs.Fields("MvaBel").Value = ((Rabattert / 100) * Firm.MvaSats) * (-1)
                            To_rs.Fields("KID").Value = KundeID
                            To_rs.Fields("Kode").Value = oKodeMvaRab
                            To_rs.Fields("Tekst").Value = "Avgiftspliktig rabatt på produkt"

                            To_rs.Update()
                        End If
                    Else                                'Materialrabatt
                        Kode = oKodeNonMvaRab
                        To_rs = New Recordset
                        If Not Rabattert = 0 Then
                            To_rs.Open("Select * From journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                            To_rs.AddNew()

                            To_rs.Fields("WID").Value = Wkr.ID
                            To_rs.Fields("LinkID").Value = JId
                            To_rs.Fields("TSkjemaID").Value = TSkjemaID
                            To_rs.Fields("Fakturert").Value = -1
                            To_rs.Fields("Status").Value = "F"
                            To_rs.Fields("Dato").Value = dFormat(Now)
                            To_rs.Fields("Hon").Value = Rabattert * (-1)
                            To_rs.Fields("MvaBel").Value = 0
                            To_rs.Fields("KID").Value = KundeID
                            To_rs.Fields("Kode").Value = oKodeNonMvaRab
                            To_rs.Fields("Tekst").Value = "Avgiftsfri rabatt på produkt"

                            To_rs.Update()
                        End If
                    End If

                    Matr_rs = New Recordset

                    ' Expands the product into its materials exactly as the multi-product branch
                    ' does.
                    Matr_rs.Open("SELECT VareMatr.* FROM lnkVareMatr INNER JOIN VareMatr ON lnkVareMatr.MatrID = VareMatr.ID WHERE (((lnkVareMatr.VareID)=" & txtID.Text & "));", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    If Not Matr_rs.EOF Then                       'Once for each Prod..
                        Do While Not Matr_rs.EOF
                            With KomProd_rs
                                .AddNew()
                                .Fields("LinkID").Value = JId
                                .Fields("KID").Value = KundeID
                                .Fields("WID").Value = Wkr.ID
                                .Fields("TSkjemaID").Value = TSkjemaID
                                .Fields("VareID").Value = Matr_rs.Fields("ID").Value
                                .Fields("MatrID").Value = Matr_rs.Fields("ID").Value
                                .Fields("Batch").Value = GetOpenBatch(Matr_rs.Fields("ID").Value)
                                .Fields("BatchID").Value = GetOpenBatchID(Matr_rs.Fields("ID").Value)
                                .Fields("Dato").Value = dFormat(Now)
                                .Fields("VareNr").Value = Matr_rs.Fields("VareNr").Value
                                .Fields("Tekst").Value = Matr_rs.Fields("Tekst").Value
                                If PrisGruppe = 0 Or PrisGruppe = 1 Then
                                    .Fields("Pris").Value = Matr_rs.Fields("Pris1").Value
                                ElseIf PrisGruppe = 2 Then
                                    .Fields("Pris").Value = Matr_rs.Fields("Pris2").Value
                                ElseIf PrisGruppe = 3 Then
                                    .Fields("Pris").Value = Matr_rs.Fields("Pris3").Value
                                Else
                                    .Fields("Pris").Value = Matr_rs.Fields("Pris1").Value
                                End If

                                .Fields("Ant").Value = 1
                                .Fields("Hon").Value = .Fields("Pris").Value
                                .Update()
                            End With
                            Matr_rs.MoveNext()
                        Loop
                    End If
                End If

                LabCon.CommitTrans()
            End If
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Each selected row is copied into the edit boxes in turn, so afterwards the boxes show the
    ''' last one, with quantity reset to 1. More than one selection hides VareFrame, because the
    ''' multi-product OK branch overwrites the boxes for each row anyway. A single selection shows
    ''' the frame again.
    ''' </summary>
    Private Sub vGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles vGrid.Click
        AntallValgt = 0
        Dim SelItem As Janus.Windows.GridEX.GridEXSelectedItem
        For Each SelItem In vGrid.SelectedItems
            txtID.Text = SelItem.GetRow().Cells(0).Value
            txtVareNr.Text = SelItem.GetRow().Cells(1).Value
            txtBesk.Text = SelItem.GetRow().Cells(2).Value
            txtPris.Text = SelItem.GetRow().Cells(3).Value
            chkMva.Checked = SelItem.GetRow().Cells(4).Value
            chkProduktPris.Checked = SelItem.GetRow().Cells(5).Value
            txtAntall.Text = 1
            Calc()
            AntallValgt = AntallValgt + 1
        Next

        If AntallValgt > 1 Then
            VareFrame.Visible = False
        Else
            VareFrame.Visible = True
        End If

    End Sub

    Private Sub txtSearch_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSearch.ButtonClick
        ' Clearing the text raises TextChanged, which reloads the full list.
        txtSearch.Text = ""
    End Sub


    Private Sub txtSearch_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSearch.TextChanged
        ' The list is requeried on every change of the search text.
        HentData(txtSearch.Text)
    End Sub

End Class
