' Lets the user pick orders in status 3 or 7 from a grid, turns them into invoices and credit
' notes in the Faktura and Journal tables, and then prints them. Load and HentData fill the grid,
' and each selection change rebuilds the jID array that the billing routines read. cmdOK_Click
' runs SjekkOgLagFaktura, which works in two passes. The first pass stages ready orders as
' SamleFaktura rows through LagSamleFaktura2 and bills credit-note orders one at a time through
' LagFaktura2. The second pass builds one combined invoice per customer with LagTomFaktura, then
' adds discount, fee, on-account payment and journal lines. The form-level arrays jID, FaktPID,
' OrdreFakt and FaktIDHon carry state between these steps, all filled from slot 1, while
' _LagFaktura and _LagSamleFaktura follow the same pattern of opening a Faktura recordset, drawing
' a number from mod_Counter and marking the order's journal rows.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
''' <summary>
''' The form closes at the end of a successful billing run, so the form-level arrays normally serve
''' one run; after an error the form stays open and the arrays keep whatever the failed run added,
''' since no routine clears them at its start.
''' </summary>
Friend Class frm_NyFakturaT
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Filled by fGrid_SelectionChanged from slot 1 upward with the TSkjema ID of each selected
    ''' row; slot 0 stays unused, so UBound gives the number of selected orders and 0 means none are
    ''' selected.
    ''' </summary>
    Private jID() As Integer 'Ordre ID
    ''' <summary>
    ''' IDs of Faktura rows made one order at a time by LagFaktura2 and _LagFaktura, from slot 1;
    ''' SjekkOgLagFaktura prints each of them after the combined invoices. It stays Nothing until
    ''' the first such invoice is added.
    ''' </summary>
    Private FaktPID() As Integer 'Faktura ID
    ''' <summary>
    ''' One entry per order staged for a combined invoice in the first pass of SjekkOgLagFaktura;
    ''' FaktID stays 0 until the second pass finds which combined invoice the order went into, and
    ''' only entries with a FaktID above 0 get their journal and TSkjema rows linked.
    ''' </summary>
    Dim OrdreFakt() As OrdreFakt_ 'Ordre og FakturaID

    Private Structure OrdreFakt_
        Dim OrdreID As Integer
        Dim FaktID As Integer
    End Structure

    ''' <summary>
    ''' One entry per combined invoice built in SjekkOgLagFaktura, looked up by FaktID. FaktHon,
    ''' RabHon, MvaRabHon and NonMvaRabHon add up over the customer's staged orders, MvaHon holds
    ''' the VAT-able total before discount and decides whether the fee carries VAT, and AkontoHon
    ''' holds the accepted on-account sum, negative as summed from the journal.
    ''' </summary>
    Dim FaktIDHon() As FaktIDHon_
    Private Structure FaktIDHon_
        Dim FaktID As Integer
        Dim FaktHon As Double
        Dim AkontoHon As Double
        Dim RabHon As Double
        Dim MvaRabHon As Double
        Dim NonMvaRabHon As Double
        Dim Gebyr As Double
        Dim MvaHon As Double
    End Structure

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Timer1 keeps the button disabled while jID is Nothing, because UBound on a Nothing array
        ' raises and would land in the handler below.
        On Error GoTo feil

        'Ser om alle forutsetninger for å fakturere er tilstede og setter i gang hvis det Ok
        If UBound(jID) > 0 Then
            ' SjekkOgLagFaktura catches its own errors and returns normally, so the cursor is
            ' reset after a failed run as well.
            Cursor.Current = Cursors.WaitCursor
            Call SjekkOgLagFaktura()
            Cursor.Current = Cursors.Default
        End If

        Exit Sub
feil:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Restores the two checkbox settings, seeds the date range from the oldest and newest
    ''' FaktKlarDato among status 3 or 7 orders, fills the customer lists, and loads every such
    ''' order into the grid without the date and customer filters that HentData applies.
    ''' </summary>
    Private Sub frm_NyFakturaT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim Fakt As ADODB.Recordset
        Dim Adp As System.Data.OleDb.OleDbDataAdapter
        Dim dst As DataSet
        Dim Rows As Short
        Dim SQL As String

        ' GetSetting falls back to True when no value is stored, so both options start checked on
        ' a first run; the matching CheckedChanged handlers write the values back.
        chkSpesOrdre.Checked = CBool(GetSetting(AppName, "Faktura", "SpesOrdre", CStr(True)))
        chkForfall.Checked = CBool(GetSetting(AppName, "Faktura", "Forfall", CStr(True)))
        ' cboForfall can only be used while chkForfall is checked; LagTomFaktura then takes the
        ' due date from it instead of from the customer's credit days.
        If chkForfall.Checked Then
            cboForfall.Enabled = True
        Else
            cboForfall.Enabled = False
        End If

        Fakt = New ADODB.Recordset
        ' An aggregate query returns one row even when no order matches, with a NULL Dato, so for
        ' an empty set it is the IsDate test, not the EOF test, that falls back to Today.
        Fakt.Open("SELECT MIN(FaktKlarDato) AS Dato FROM TSkjema WHERE (StatusID = 3) OR (StatusID = 7)", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            If IsDate(Fakt.Fields("Dato").Value) Then
                cboFra.Value = dFormat(Fakt.Fields("Dato").Value)
            Else
                cboFra.Value = Today
            End If
        Else
            cboFra.Value = Today
        End If

        Fakt = New ADODB.Recordset
        ' Same pattern for the newest date, which becomes the upper end of the range that HentData
        ' filters on.
        Fakt.Open("SELECT MAX(FaktKlarDato) AS Dato FROM TSkjema WHERE (StatusID = 3) OR (StatusID = 7)", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            If IsDate(Fakt.Fields("Dato").Value) Then
                cboTil.Value = dFormat(Fakt.Fields("Dato").Value)
            Else
                cboTil.Value = Today
            End If
        Else
            cboTil.Value = Today
        End If

        ' Set_Cbo has to run before any HentData call, because HentData reads the item data of the
        ' selected entry in both customer lists.
        Call Set_Cbo()
        SQL = "SELECT TSkjema.ID, TSkjema.JobbNr, TSKjema.FaktKlarDato, Kontakt.KundeNr, Kontakt.Firma, TSkjema.[Sum], Worker.Navn FROM TSkjema LEFT OUTER JOIN Worker ON TSkjema.WID = Worker.ID LEFT OUTER JOIN Kontakt ON TSkjema.KID = Kontakt.ID WHERE (TSkjema.StatusID = 3) OR (TSkjema.StatusID = 7) ORDER BY TSkjema.FaktKlarDato"
        Fakt = New ADODB.Recordset
        Fakt.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Adp = New System.Data.OleDb.OleDbDataAdapter
        dst = New DataSet
        ' This OleDbDataAdapter.Fill overload copies the open ADO recordset into a DataTable named
        ' result, which the grid then binds to.
        Adp.Fill(dst, Fakt, "result")
        fGrid.DataSource = (dst.Tables("result"))

        ' The form is shown before rows are selected, and the selection drives
        ' fGrid_SelectionChanged, which rebuilds jID so the listed orders start out chosen for
        ' billing.
        Me.Show()
        fGrid.Focus()
        ' The loop stops at RowCount - 2, so every row except the last is selected: with 5 rows,
        ' rows 0 to 3.
        For Rows = 0 To fGrid.RowCount - 2
            fGrid.SelectedItems.Add(Rows)
        Next
        fGrid.Focus()

    End Sub
	
    ''' <summary>
    ''' Bills each selected order on its own. It sums the order's unbilled code 110000 journal lines
    ''' by the Mva flag, adds VAT, writes a Faktura row and a journal line carrying that total, and
    ''' marks all of the order's journal rows. It then moves the order to Fakturert or Kreditert,
    ''' prints each invoice it made and closes the form.
    ''' </summary>
    Private Sub _LagFaktura()
        Dim Fakt As ADODB.Recordset
        Dim Jrn As ADODB.Recordset
        Dim Jrn2 As ADODB.Recordset
        Dim Ordre As ADODB.Recordset
        Dim WKind As ADODB.Recordset
        Dim Ordre1 As ADODB.Recordset
        Dim FaktTot As Double
        Dim i As Short
        Dim FaktAnt As Short
        Dim FaktID As Long
        Dim KID As Long
        Dim Beløp As Double
        Dim Rabatt As Single
        Dim FaktForfall As Integer


        Dim WFakt As ADODB.Recordset
        Dim MvaHon As Double
        Dim NonMvaHon As Double
        Dim BokførTotal As Double
        Dim TotKrtJrn As Double
        Dim HeveTotal As Double
        Dim Og As String
        Dim Ordrestatus As Ordrestatus
        Dim OrdreID As Integer

        Dim er, RabHon As Double

        On Error GoTo feil

        Dim a As ADODB.Connection
        ' A separate client-side connection holds the Faktura recordset, while journal and TSkjema
        ' reads and writes go through the shared LabCon.
        a = New ADODB.Connection
        a.ConnectionString = ConStr
        a.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        a.Open()

        FaktAnt = 0
        ' Positions with an ID of 0 or below are skipped, and an order whose total comes to 0 gets
        ' no invoice and keeps its status.
        For i = 1 To UBound(jID)
            If jID(i) > 0 Then
                FaktTot = 0
                MvaHon = 0
                NonMvaHon = 0
                Beløp = 0

                KID = mod_Main.Kunde.KundeIDAvTSkjemaID(jID(i))
                Ordre = New ADODB.Recordset
                ' Beløp is the sum of the order's oKodeVare lines, set to 0 when that sum is NULL
                ' because the order has no such lines.
                Ordre.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & jID(i) & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not Ordre.EOF Then
                    Beløp = IIf(IsDBNull(Ordre.Fields("SumOfHon").Value) = True, 0, Ordre.Fields("SumOfHon").Value)
                Else
                    Beløp = 0
                End If

                '**********************************************************
                'Finn ut om det er Ordre eller Kreditnota ************
                Fakt = New ADODB.Recordset
                ' The Faktura recordset is opened anew for each order because it is closed at the
                ' end of every order that gets invoiced.
                Fakt.Open("Select * From Faktura Where Slettet=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                Ordre1 = New ADODB.Recordset
                Ordre1.Open("Select ID,StatusID From TSkjema Where ID=" & jID(i), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not Ordre1.EOF Then
                    Ordrestatus = Ordre1.Fields("StatusID").Value
                End If

                ' The customer's credit days; on an invoice the due date becomes today plus this
                ' many days.
                FaktForfall = mod_Main.Kunde.KredittDager(KID)

                If Ordrestatus = mod_Main.Ordrestatus.nKlarTilFakturering Then
                    Rabatt = 0
                Else
                    Rabatt = 0
                End If

                Jrn2 = New ADODB.Recordset
                ' Only lines that are neither invoiced nor deleted count, in date order, and the
                ' Mva flag decides whether a line adds to the VAT-able sum or the VAT-free sum.
                Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(i) & " And Fakturert=0 And Slettet=0 And Kode=110000 Order By Dato", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not Jrn2.EOF Then
                    Do While Not Jrn2.EOF
                        '09.11.00
                        If Rabatt > 0 Then
                            'Rabatt, deretter legges det på
                            '17.09.02
                            If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                                ' With a discount percent, each line is reduced by that percent
                                ' and the amount cut goes to RabHon: Hon 200 at 10 percent adds
                                ' 180 to the sum and 20 to RabHon.
                                If Jrn2.Fields("Mva").Value <> 0 Then
                                    'Med mva
                                    MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value) - BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                    RabHon = RabHon + BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                Else
                                    'Uten mva
                                    NonMvaHon = NonMvaHon + BNum(Jrn2.Fields("Hon").Value) - BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                    RabHon = RabHon + BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                End If

                            End If
                        Else
                            '25.10.02
                            If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                                If Jrn2.Fields("Mva").Value <> 0 Then
                                    'Med mva
                                    MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value)
                                Else
                                    'Uten mva
                                    NonMvaHon = NonMvaHon + BNum(Jrn2.Fields("Hon").Value)
                                End If
                            End If
                            RabHon = 0
                        End If
                        Jrn2.MoveNext()
                    Loop
                End If

                '3.03.02
                FaktTot = NonMvaHon + MvaHon + MvaHon / 100 * mod_Main.Firm.MvaSats
                ' VAT is added only on the VAT-able part: MvaHon 800, NonMvaHon 100 and MvaSats 25
                ' give 100 + 800 + 200 = 1100. A total of exactly 0 means there is nothing to
                ' bill.
                If FaktTot <> 0 Then
                    'Lager 1050 avsnitt journal
                    Jrn = New ADODB.Recordset
                    ' Selecting ID=0 opens an empty, updatable Journal recordset that is used here
                    ' only to add new lines.
                    Jrn.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                    'Lager faktura og oppdaterer faktura og journal sql
                    Fakt.AddNew()

                    '24.10.00
                    If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                        'Nesste Faktura
                        FaktID = mod_Counter.NesteFakt
                    ElseIf Ordrestatus = mod_Main.Ordrestatus.nKreditNota Then
                        'Neste Kreditnota
                        FaktID = mod_Counter.NesteKred
                    End If

                    '25.10.02
                    '23.12.02
                    If Rabatt > 0 AndAlso RabHon > 0 Then
                        '1050 Positiv rabatt skal inn som negativ hon i 1050 avsnittet
                        Jrn.AddNew()
                        ' The discount is booked as its own journal line with negative Hon and
                        ' code oKodeRab, already marked as invoiced.
                        Jrn.Fields("WID").Value = Wkr.ID
                        Jrn.Fields("Fakturert").Value = -1
                        Jrn.Fields("Status").Value = "F"
                        Jrn.Fields("Dato").Value = dFormat(Now)
                        Jrn.Fields("Ant").Value = 1
                        Jrn.Fields("Pris").Value = 0
                        Jrn.Fields("TSkjemaID").Value = jID(i)
                        Jrn.Fields("Hon").Value = RabHon * -1
                        Jrn.Fields("KID").Value = KID
                        Jrn.Fields("Kode").Value = oKodeRab
                        Jrn.Fields("JobbNr").Value = mod_Main.Skjema.NoAvID(jID(i))
                        Jrn.Fields("Tekst").Value = "Rabatt Kr " & VB6.Format(RabHon * -1, "Fixed")
                        Jrn.Update()
                    End If

                    '15.03.03
                    Fakt.Fields("Nr").Value = FaktID
                    Jrn.AddNew()
                    Jrn.Fields("WID").Value = Wkr.ID
                    Jrn.Fields("Fakturert").Value = -1
                    Jrn.Fields("Status").Value = "F"
                    Jrn.Fields("Dato").Value = dFormat(Now)
                    Jrn.Fields("Ant").Value = 1
                    Jrn.Fields("Pris").Value = 0
                    Jrn.Fields("Hon").Value = FaktTot
                    Jrn.Fields("Pris").Value = FaktTot
                    Jrn.Fields("KID").Value = KID
                    Fakt.Fields("KID").Value = KID
                    Fakt.Fields("Nr2").Value = 0
                    Fakt.Fields("Dato").Value = dFormat(Now)
                    Fakt.Fields("Hon").Value = FaktTot
                    ' An invoice gets a due date and an open remainder RestBel equal to its total;
                    ' a credit note gets Kredit -1 instead and no due date.
                    If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                        Jrn.Fields("Kode").Value = oKodeFaktura
                        Jrn.Fields("Tekst").Value = "Spesifisert Faktura nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                        Fakt.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, FaktForfall, Now))
                        Fakt.Fields("RestBel").Value = FaktTot
                    Else
                        Jrn.Fields("Kode").Value = oKodeKreditnota
                        Jrn.Fields("Tekst").Value = "Spesifisert Kreditnota nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                        Fakt.Fields("Hon").Value = FaktTot
                        Fakt.Fields("Kredit").Value = -1
                    End If
                    ' The Faktura row is saved first so that its ID exists; FaktID, which held the
                    ' counter number written to Nr, now takes that ID, and the journal line is
                    ' saved only once it can carry it.
                    Fakt.Update()
                    FaktID = Fakt.Fields("ID").Value
                    Jrn.Fields("FaktID").Value = Fakt.Fields("ID").Value
                    Jrn.Update()
                    FaktAnt = FaktAnt + 1
                    ' FaktPID grows by one per invoice from slot 1, because FaktAnt starts at 0
                    ' for this run.
                    ReDim Preserve FaktPID(FaktAnt)
                    FaktPID(FaktAnt) = Fakt.Fields("ID").Value

                    'Sette join rader til fakturert - 10 eller 20
                    Jrn2 = New ADODB.Recordset
                    ' Marks every journal row of the order, whatever its code or earlier state, as
                    ' invoiced on this Faktura.
                    Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(i), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    Do While Not Jrn2.EOF
                        Jrn2.Fields("Fakturert").Value = -1
                        Jrn2.Fields("FaktID").Value = Fakt.Fields("ID").Value
                        Jrn2.Update()
                        Jrn2.MoveNext()
                    Loop

                    Fakt.Close()
                    Jrn2.Close()

                    ' Moves the order to the status that matches what was made; an order with any
                    ' other status is left as it is.
                    If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                        Call SettNotaStatus(jID(i), Ordrestatus.nFakturert)
                    ElseIf Ordrestatus = Ordrestatus.nKreditNota Then
                        Call SettNotaStatus(jID(i), Ordrestatus.nKreditert)
                    End If
                End If
            End If
        Next

        ' Each invoice made here is printed with the same flags that SjekkOgLagFaktura uses for
        ' one-order invoices.
        If Not IsNothing(FaktPID) Then
            For i = 1 To UBound(FaktPID)
                Call mod_Faktura.PrintFaktura(FaktPID(i), False, False, True, False)
            Next
        End If

        '** Kontrollerer for senere bruk
        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
        Next


        ' The refresh flags bUpdateInnbetaling and bUpdateNotaoversikt are set only when the named
        ' form is loaded.
        If CheckIfIsLoaded("Innbetaling", False) Then
            bUpdateInnbetaling = True
        End If
        If CheckIfIsLoaded("Notaoversikt", False) Then
            bUpdateNotaoversikt = True
        End If

        a.Close()
        Me.Close()

        Exit Sub
feil:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Checks jID rather than the grid selection. Once any selection change has run, jID exists
    ''' even when nothing is selected, so the button stays enabled and the UBound test in
    ''' cmdOK_Click is what stops an empty run.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        '04.03.03
        If IsNothing(jID) Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills both customer lists with every Kontakt row in KundeNr order, showing KundeNr and Firma
    ''' as text and keeping KundeNr as item data. It then selects the first entry in the from list
    ''' and the last in the to list, so the default range spans all customers; with no customers
    ''' nothing is selected.
    ''' </summary>
    Private Sub Set_Cbo()
        Dim RsKunde As ADODB.Recordset

        '28.11.02
        cboFraKunde.Items.Clear()
        cboTilKunde.Items.Clear()

        RsKunde = New ADODB.Recordset
        RsKunde.Open("Select ID, KundeNr, Firma From Kontakt Order By KundeNr", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RsKunde.EOF Then
            Do While Not RsKunde.EOF
                cboFraKunde.Items.Add(New VB6.ListBoxItem(BStr(RsKunde.Fields("KundeNr").Value) & " " & BStr(RsKunde.Fields("Firma").Value), RsKunde.Fields("KundeNr").Value))
                cboTilKunde.Items.Add(New VB6.ListBoxItem(BStr(RsKunde.Fields("KundeNr").Value) & " " & BStr(RsKunde.Fields("Firma").Value), RsKunde.Fields("KundeNr").Value))
                RsKunde.MoveNext()
            Loop
            cboFraKunde.SelectedIndex = 0
            cboTilKunde.SelectedIndex = cboTilKunde.Items.Count - 1
        End If
    End Sub

    ''' <summary>
    ''' Reloads the grid with status 3 or 7 orders whose FaktKlarDato lies between the two dates and
    ''' whose customer number lies between the item data of the two selected customers, both ends
    ''' included by BETWEEN.
    ''' </summary>
    Private Sub HentData()
        Dim Fakt As ADODB.Recordset
        Dim Adp As System.Data.OleDb.OleDbDataAdapter
        Dim dst As DataSet
        Dim Rows As Short
        Dim SQL As String

        ' The customer test sits in WHERE on the outer-joined Kontakt table, so an order without a
        ' matching customer row drops out here, though the Load query lists it.
        SQL = "SELECT TSkjema.ID, TSkjema.JobbNr, TSKjema.FaktKlarDato, Kontakt.KundeNr, Kontakt.Firma, TSkjema.[Sum], Worker.Navn FROM TSkjema LEFT OUTER JOIN Worker ON TSkjema.WID = Worker.ID LEFT OUTER JOIN Kontakt ON TSkjema.KID = Kontakt.ID WHERE (TSkjema.StatusID = 3 OR TSkjema.StatusID = 7) AND (TSkjema.FaktKlarDato BETWEEN " & mod_Main.sqlDato(cboFra.Value) & " And " & mod_Main.sqlDato(cboTil.Value) & ") AND (Kontakt.KundeNr BETWEEN " & VB6.GetItemData(cboFraKunde, cboFraKunde.SelectedIndex) & " AND " & VB6.GetItemData(cboTilKunde, cboTilKunde.SelectedIndex) & ") ORDER BY TSkjema.FaktKlarDato"

        Fakt = New ADODB.Recordset
        Fakt.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Adp = New System.Data.OleDb.OleDbDataAdapter
        dst = New DataSet
        Adp.Fill(dst, Fakt, "result")
        fGrid.DataSource = (dst.Tables("result"))

        fGrid.Focus()
        ' Same selection of every row but the last as in Load, so the fresh result is preselected
        ' for billing.
        For Rows = 0 To fGrid.RowCount - 2
            fGrid.SelectedItems.Add(Rows)
        Next
        fGrid.Focus()
    End Sub

    Private Sub cboHentUtvalg_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cboHentUtvalg.Click
		Call HentData()
	End Sub

    ''' <summary>
    ''' Stages every selected order as a SamleFaktura row with its goods sum, the VAT on its
    ''' VAT-able journal lines and a total. It then runs the same per-order billing as _LagFaktura,
    ''' this time with a customer discount from FinnKundeRabatt and inside a transaction on
    ''' connection a.
    ''' </summary>
    Private Sub _LagSamleFaktura()
        Dim Fakt As ADODB.Recordset
        Dim Jrn As ADODB.Recordset
        Dim Jrn2 As ADODB.Recordset
        Dim Ordre As ADODB.Recordset
        Dim WKind As ADODB.Recordset
        Dim Ordre1 As ADODB.Recordset
        Dim FaktTot As Double
        Dim i As Short
        Dim FaktAnt As Short
        Dim FaktID As Long
        Dim KID As Long
        Dim Beløp As Double
        Dim vSQL As String

        Dim SamleRec As ADODB.Recordset
        Dim SamleRec2 As ADODB.Recordset
        Dim SamleRec3 As ADODB.Recordset
        Dim SamleRec4 As ADODB.Recordset
        Dim SamleRec5 As ADODB.Recordset

        Dim Rabatt As Single
        Dim FaktForfall As Integer


        Dim WFakt As ADODB.Recordset
        Dim MvaHon As Double
        Dim NonMvaHon As Double
        Dim BokførTotal As Double
        Dim TotKrtJrn As Double
        Dim HeveTotal As Double
        Dim Og As String
        Dim Ordrestatus As Ordrestatus
        Dim OrdreID As Integer

        Dim er, RabHon As Double

        On Error GoTo feil

        Dim a As ADODB.Connection
        a = New ADODB.Connection
        a.ConnectionString = ConStr
        a.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        a.Open()

        FaktAnt = 0

        Fakt = New ADODB.Recordset
        Fakt.Open("Select * From Faktura Where Slettet=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        SamleRec5 = New ADODB.Recordset
        ' One recordset on connection a, opened empty, receives a new SamleFaktura row per order;
        ' FaktID 0 marks a row as not yet on an invoice, which is what the grouped query below and
        ' SjekkOgLagFaktura look for.
        SamleRec5.Open("Select * From SamleFaktura Where ID=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        For i = 1 To UBound(jID)
            If jID(i) > 0 Then

                FaktTot = 0
                MvaHon = 0
                NonMvaHon = 0
                Beløp = 0

                SamleRec = New ADODB.Recordset
                SamleRec.Open("Select * From TSkjema Where ID=" & jID(i), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not SamleRec.EOF Then
                    Ordrestatus = SamleRec.Fields("StatusID").Value
                    SamleRec5.AddNew()
                    SamleRec5.Fields("OrdreID").Value = SamleRec.Fields("ID").Value
                    SamleRec5.Fields("KID").Value = SamleRec.Fields("KID").Value
                    SamleRec5.Fields("FaktID").Value = 0
                    ' VareSum is copied from the order's Sum column.
                    SamleRec5.Fields("VareSum").Value = SamleRec.Fields("Sum").Value

                    Jrn2 = New ADODB.Recordset
                    ' Unlike LagSamleFaktura2, this counts every line that is neither invoiced nor
                    ' deleted and whose Status is not O, whatever its code, and it adds up only
                    ' the VAT-able ones.
                    Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(i) & " And Fakturert=0 And Slettet=0 And Status<>'O' Order By Dato", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not Jrn2.EOF Then
                        Do While Not Jrn2.EOF
                            '17.09.02
                            If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                                If Jrn2.Fields("Mva").Value <> 0 Then
                                    'Med mva
                                    MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value)
                                End If
                            End If
                            Jrn2.MoveNext()
                        Loop
                    End If

                    ' MvaBel is the VAT on the VAT-able sum and TotalSum adds it to VareSum:
                    ' MvaHon 400 at MvaSats 25 gives MvaBel 100, and with VareSum 1000 a TotalSum
                    ' of 1100.
                    SamleRec5.Fields("MvaBel").Value = MvaHon / 100 * mod_Main.Firm.MvaSats
                    SamleRec5.Fields("TotalSum").Value = BNum(SamleRec5.Fields("MvaBel").Value) + BNum(SamleRec5.Fields("VareSum").Value)
                    SamleRec5.Update()
                End If

            End If
        Next

        'Ny runde med rabatt
        SamleRec = New ADODB.Recordset
        ' Groups the staged rows still at FaktID 0 by customer, giving one row per KID.
        SamleRec.Open("SELECT KID FROM SamleFaktura WHERE (FaktID = 0) GROUP BY KID", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If Not SamleRec.EOF Then
            Do While Not SamleRec.EOF
                'Se i HentRabat og FinnRabatt i modStandard
                SamleRec.MoveNext()
            Loop
        End If

        If jID(i) > 0 Then

            FaktTot = 0
            MvaHon = 0
            NonMvaHon = 0
            Beløp = 0

            KID = mod_Main.Kunde.KundeIDAvTSkjemaID(jID(i))
            Ordre = New ADODB.Recordset
            Ordre.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & jID(i) & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Ordre.EOF Then
                Beløp = IIf(IsDBNull(Ordre.Fields("SumOfHon").Value) = True, 0, Ordre.Fields("SumOfHon").Value)
            Else
                Beløp = 0
            End If

            '**********************************************************
            'Finn ut om det er Ordre eller Kreditnota ************
            Fakt = New ADODB.Recordset
            Fakt.Open("Select * From Faktura Where Slettet=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            Ordre1 = New ADODB.Recordset
            Ordre1.Open("Select ID,StatusID From TSkjema Where ID=" & jID(i), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Ordre1.EOF Then
                Ordrestatus = Ordre1.Fields("StatusID").Value
            End If

            FaktForfall = mod_Main.Kunde.KredittDager(KID)

            ' Only an order that is ready for invoicing gets a discount percent, from
            ' FinnKundeRabatt given the customer and Beløp, the sum of the order's goods lines; a
            ' credit note gets 0.
            If Ordrestatus = mod_Main.Ordrestatus.nKlarTilFakturering Then
                '15.01.04
                Rabatt = mod_Faktura.FinnKundeRabatt(KID, Beløp)
            Else
                Rabatt = 0
            End If

            '3.03.02
            FaktTot = NonMvaHon + MvaHon + MvaHon / 100 * mod_Main.Firm.MvaSats
            If FaktTot <> 0 Then
                'Lager 1050 avsnitt journal
                Jrn = New ADODB.Recordset
                Jrn.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                'Lager faktura og oppdaterer faktura og journal sql
                a.BeginTrans()
                ' The transaction begun on connection a covers the Faktura insert made on that
                ' connection; it is committed once the order's journal rows are marked, and the
                ' error handler rolls it back.
                Fakt.AddNew()

                '24.10.00
                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    'Nesste Faktura
                    FaktID = mod_Counter.NesteFakt
                ElseIf Ordrestatus = mod_Main.Ordrestatus.nKreditNota Then
                    'Neste Kreditnota
                    FaktID = mod_Counter.NesteKred
                End If

                '25.10.02
                '23.12.02
                If Rabatt > 0 AndAlso RabHon > 0 Then
                    '1050 Positiv rabatt skal inn som negativ hon i 1050 avsnittet
                    Jrn.AddNew()
                    Jrn.Fields("WID").Value = Wkr.ID
                    Jrn.Fields("Fakturert").Value = -1
                    Jrn.Fields("Status").Value = "F"
                    Jrn.Fields("Dato").Value = dFormat(Now)
                    Jrn.Fields("Ant").Value = 1
                    Jrn.Fields("Pris").Value = 0
                    Jrn.Fields("TSkjemaID").Value = jID(i)
                    Jrn.Fields("Hon").Value = RabHon * -1
                    Jrn.Fields("KID").Value = KID
                    Jrn.Fields("Kode").Value = oKodeRab
                    Jrn.Fields("JobbNr").Value = mod_Main.Skjema.NoAvID(jID(i))
                    Jrn.Fields("Tekst").Value = "Rabatt Kr " & VB6.Format(RabHon * -1, "Fixed")
                    Jrn.Update()
                End If

                '15.03.03
                Fakt.Fields("Nr").Value = FaktID
                Jrn.AddNew()
                Jrn.Fields("WID").Value = Wkr.ID
                Jrn.Fields("Fakturert").Value = -1
                Jrn.Fields("Status").Value = "F"
                Jrn.Fields("Dato").Value = dFormat(Now)
                Jrn.Fields("Ant").Value = 1
                Jrn.Fields("Pris").Value = 0
                Jrn.Fields("Hon").Value = FaktTot
                Jrn.Fields("Pris").Value = FaktTot
                Jrn.Fields("KID").Value = KID
                Fakt.Fields("KID").Value = KID
                Fakt.Fields("Nr2").Value = 0
                Fakt.Fields("Dato").Value = dFormat(Now)
                Fakt.Fields("Hon").Value = FaktTot
                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    Jrn.Fields("Kode").Value = oKodeFaktura
                    Jrn.Fields("Tekst").Value = "Spesifisert Faktura nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                    Fakt.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, FaktForfall, Now))
                    Fakt.Fields("RestBel").Value = FaktTot
                Else
                    Jrn.Fields("Kode").Value = oKodeKreditnota
                    Jrn.Fields("Tekst").Value = "Spesifisert Kreditnota nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                    Fakt.Fields("Hon").Value = FaktTot
                    Fakt.Fields("Kredit").Value = -1
                End If
                Fakt.Update()
                FaktID = Fakt.Fields("ID").Value
                Jrn.Fields("FaktID").Value = Fakt.Fields("ID").Value
                Jrn.Update()
                FaktAnt = FaktAnt + 1
                ReDim Preserve FaktPID(FaktAnt)
                FaktPID(FaktAnt) = Fakt.Fields("ID").Value

                'Sette join rader til fakturert - 10 eller 20
                Jrn2 = New ADODB.Recordset
                Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(i), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Do While Not Jrn2.EOF
                    Jrn2.Fields("Fakturert").Value = -1
                    Jrn2.Fields("FaktID").Value = Fakt.Fields("ID").Value
                    Jrn2.Update()
                    Jrn2.MoveNext()
                Loop
                a.CommitTrans()

                Fakt.Close()
                Jrn2.Close()

                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    Call SettNotaStatus(jID(i), Ordrestatus.nFakturert)
                ElseIf Ordrestatus = Ordrestatus.nKreditNota Then
                    Call SettNotaStatus(jID(i), Ordrestatus.nKreditert)
                End If
            End If
        End If

        If Not IsNothing(FaktPID) Then
            For i = 1 To UBound(FaktPID)
                Call mod_Faktura.PrintFaktura(FaktPID(i), False, False, True, False)
            Next
        End If

        '** Kontrollerer for senere bruk
        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
        Next

        If CheckIfIsLoaded("Innbetaling", False) Then
            bUpdateInnbetaling = True
        End If
        If CheckIfIsLoaded("Notaoversikt", False) Then
            bUpdateNotaoversikt = True
        End If

        a.Close()
        Me.Close()


        Exit Sub
feil:
        MsgBox(CStr(Err.Number) & " " & Err.Description & vbCrLf & vbCrLf & "Endringer er tilbakestilt!", MsgBoxStyle.Critical)
        Err.Clear()
        a.RollbackTrans()

    End Sub

    ''' <summary>
    ''' Main billing run behind the OK button. A first pass sorts the selected orders: ready orders
    ''' are staged into SamleFaktura and set to Fakturert, and credit-note orders are billed on the
    ''' spot by LagFaktura2. A second pass, run only when some order was staged, makes one combined
    ''' invoice per customer from all staged rows still at FaktID 0. It applies the customer
    ''' discount, offers on-account payments, adds fee, invoice and discount journal lines, and
    ''' links each order to its invoice. All new invoices are then printed and the form closes.
    ''' </summary>
    Private Sub SjekkOgLagFaktura()
        'Se også SJEKT
        '*************Ta opp sum av faktisk Fakturaen aktuelle kunden
        Dim FaktTot As Double
        Dim FaktID As Long
        Dim i, j, k, l, r, jj As Integer
        Dim Fakt As ADODB.Recordset
        Dim Jrn As ADODB.Recordset
        Dim Jrn2 As ADODB.Recordset
        Dim Ordre As ADODB.Recordset
        Dim WKind As ADODB.Recordset
        Dim Ordre1 As ADODB.Recordset
        Dim WFakt As ADODB.Recordset
        Dim TotHon, NonMvaHon, MvaHon, s, t, u, AkontoHon As Double
        Dim TotMvaHon, TotNonMvaHon, MvaBel As Double
        Dim FaktHon, MvaRabHon, NonMvaRabHon, RabHon, Gebyr As Double
        Dim Ordrestatus As Ordrestatus
        Dim FaktPrint(), Ja As Boolean
        Dim FaktHonArray() As Double
        Dim OrdreID, X As Integer
        Dim Og As String

        Dim p, q, m As Double
        Dim Rabatt As Single

        Dim SamleRec As ADODB.Recordset
        Dim SamleRec2 As ADODB.Recordset
        Dim SamleRec3 As ADODB.Recordset
        Dim SamleRec4 As ADODB.Recordset
        Dim SamleRec5 As ADODB.Recordset

        Dim SpesOrdre As Boolean
        Dim FaktNr As Long

        Dim TotFaktHon As Double
        Dim TotAkontoHon As Double

        FaktNr = 0

        On Error GoTo feil

        k = 0
        ' i is the position in jID and is passed on as Pos; it is not the order ID.
        For i = 1 To UBound(jID)


            If jID(i) > 0 Then

                OrdreID = jID(i)

                Fakt = New ADODB.Recordset
                ' The status is read fresh from TSkjema for each order, and an order with neither
                ' status is skipped.
                Fakt.Open("Select * From TSkjema Where ID=" & jID(i), mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not Fakt.EOF Then
                    If BNum(Fakt.Fields("StatusID").Value) = mod_Main.Ordrestatus.nKlarTilFakturering Then '03.03
                        ' LagSamleFaktura2 returns False when its own handler caught an error, so
                        ' that order is neither set to Fakturert nor listed in OrdreFakt.
                        If LagSamleFaktura2(i) Then 'Sjekker først rabatt
                            Ja = True
                            ' The order is set to Fakturert here, in the first pass. Its combined
                            ' invoice is only created in the second pass below. An order whose
                            ' staging failed keeps its status.
                            Call SettNotaStatus(OrdreID, Ordrestatus.nFakturert)
                            ' k counts the staged orders, and OrdreFakt grows by one per order
                            ' from slot 1.
                            k = k + 1
                            ReDim Preserve OrdreFakt(k)
                            OrdreFakt(k).OrdreID = OrdreID
                        End If
                    ElseIf BNum(Fakt.Fields("StatusID").Value) = mod_Main.Ordrestatus.nKreditNota Then

                        ' A credit note never takes part in a combined invoice; LagFaktura2 adds
                        ' its Faktura ID to FaktPID for printing at the end.
                        LagFaktura2(i)
                    End If
                End If
            End If
        Next i

        'Begynner på selve fakturaen og oppdaterer journal
        k = 0
        r = 0
        ' Ja is set only when at least one order was staged, so a run made up only of credit notes
        ' goes straight to printing FaktPID.
        If Ja Then

            SamleRec = New ADODB.Recordset
            ' Empty Journal recordset on LabCon, shared by all the fee, invoice and discount lines
            ' added for every combined invoice.
            SamleRec.Open("Select * From Journal Where ID=0", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            'Lager tom faktura samlefaktura
            SamleRec2 = New ADODB.Recordset
            ' Every SamleFaktura row still at FaktID 0 is picked up, grouped by customer, and not
            ' only the rows staged in this run.
            SamleRec2.Open("SELECT KID FROM SamleFaktura WHERE (FaktID = 0) GROUP BY KID", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not SamleRec2.EOF Then
                FaktID = 0
                Do While Not SamleRec2.EOF

                    SamleRec3 = New ADODB.Recordset
                    ' All of one customer's staged rows; each is given the new invoice's ID below,
                    ' which takes it out of the FaktID 0 set.
                    SamleRec3.Open("Select * From SamleFaktura Where KID=" & SamleRec2.Fields("KID").Value & " AND FaktID=0", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not SamleRec3.EOF Then

                        TotMvaHon = 0
                        TotNonMvaHon = 0
                        FaktTot = 0
                        TotHon = 0

                        ' LagTomFaktura draws the next invoice number and saves a Faktura row with
                        ' Hon and RestBel at 0; the totals are filled in after the discount, fee
                        ' and on-account steps. r counts invoices, so FaktIDHon(r) is this
                        ' customer's entry.
                        FaktID = LagTomFaktura(SamleRec2.Fields("KID").Value)
                        r = r + 1
                        ReDim Preserve FaktIDHon(r)
                        FaktIDHon(r).FaktID = FaktID


                        ' The first walk sums the customer's staged amounts so the discount
                        ' percent can depend on the whole invoice; MoveFirst then rewinds the
                        ' recordset for the second walk, which writes each row.
                        Do While Not SamleRec3.EOF
                            TotMvaHon = TotMvaHon + BNum(SamleRec3.Fields("MvaHon").Value)
                            TotNonMvaHon = TotNonMvaHon + BNum(SamleRec3.Fields("NonMvaHon").Value)
                            SamleRec3.MoveNext()
                        Loop
                        SamleRec3.MoveFirst()

                        TotHon = TotMvaHon + TotNonMvaHon
                        ' The VAT-able total before discount is kept so the fee step can decide
                        ' whether the invoice fee carries VAT.
                        FaktIDHon(r).MvaHon = TotMvaHon

                        'Finne om det er noen rabatt på Hon og legge den rabatten inn mot den kallender HonRab kontoen av faktisk utvalg
                        '15.01.04
                        Rabatt = FinnKundeRabatt(SamleRec2.Fields("KID").Value, TotHon)

                        ' Rabatt, a percent from FinnKundeRabatt for the customer and the combined
                        ' total before discount, applies alike to every staged row of this
                        ' invoice.
                        q = 0
                        p = 0
                        NonMvaHon = 0
                        Do While Not SamleRec3.EOF
                            '25.10.02
                            MvaRabHon = 0
                            NonMvaRabHon = 0
                            Gebyr = 0
                            MvaHon = 0
                            NonMvaHon = 0
                            FaktHon = 0
                            AkontoHon = 0

                            MvaHon = SamleRec3.Fields("MvaHon").Value
                            NonMvaHon = SamleRec3.Fields("NonMvaHon").Value

                            If Rabatt > 0 Then
                                'Finn rabatten og sett inn
                                MvaRabHon = MvaHon / 100 * Rabatt
                                NonMvaRabHon = NonMvaHon / 100 * Rabatt
                                RabHon = MvaRabHon + NonMvaRabHon

                                'Sett inn rabatten i FaktIDHon()
                                If RabHon > 0 Then
                                    ' The search by FaktID finds this invoice's entry, which is
                                    ' the one at r.
                                    For j = 1 To UBound(FaktIDHon)
                                        If FaktIDHon(j).FaktID = FaktID Then
                                            FaktIDHon(j).RabHon += BNum(RabHon)
                                        End If
                                    Next
                                End If

                                MvaHon = MvaHon
                                NonMvaHon = NonMvaHon
                                MvaBel = (MvaHon - MvaRabHon) / 100 * Firm.MvaSats

                                SamleRec3.Fields("RabPro").Value = Rabatt
                                SamleRec3.Fields("RabBel").Value = RabHon
                                SamleRec3.Fields("FaktMvaBel").Value = MvaBel
                                SamleRec3.Fields("MvaRabBel").Value = MvaRabHon
                                SamleRec3.Fields("NonMvaRabBel").Value = NonMvaRabHon
                            Else
                                MvaBel = MvaHon / 100 * Firm.MvaSats
                                SamleRec3.Fields("RabPro").Value = 0
                                SamleRec3.Fields("RabBel").Value = 0
                                SamleRec3.Fields("FaktMvaBel").Value = MvaBel
                            End If

                            ' FaktHon on the staged row keeps the amount before discount, while
                            ' FaktTot is after discount and includes VAT: with the numbers above,
                            ' 225 + 900 + 180 = 1305.
                            SamleRec3.Fields("FaktHon").Value = MvaHon + NonMvaHon
                            FaktTot = (MvaHon - MvaRabHon) / 100 * Firm.MvaSats + (MvaHon - MvaRabHon) + (NonMvaHon - NonMvaRabHon)

                            '11.02.04
                            For j = 1 To UBound(FaktIDHon)
                                ' Each row's total after discount and its two discount parts are
                                ' added to the invoice entry, so FaktHon there ends up as the sum
                                ' that the invoice's Hon is built from.
                                If FaktIDHon(j).FaktID = FaktID Then
                                    FaktIDHon(j).FaktHon += BNum(FaktTot)
                                    FaktIDHon(j).MvaRabHon += MvaRabHon
                                    FaktIDHon(j).NonMvaRabHon += NonMvaRabHon
                                End If
                            Next

                            '3.09.04
                            For l = 1 To UBound(OrdreFakt)
                                ' Links each staged order to this invoice so that its journal and
                                ' TSkjema rows can be updated once all customers are done.
                                If OrdreFakt(l).OrdreID = SamleRec3.Fields("OrdreID").Value Then
                                    OrdreFakt(l).FaktID = FaktID
                                End If
                            Next

                            ' Writing the FaktID is what stops this row from being picked up again
                            ' by the FaktID 0 queries.
                            SamleRec3.Fields("FaktID").Value = FaktID
                            SamleRec3.Update()
                            SamleRec3.MoveNext()
                        Loop

                        'Sjekk om kunden har á konto betaling og spør om det kan fordeles på denne fakturaen
                        AkontoHon = 0

                        SamleRec4 = New ADODB.Recordset
                        ' On-account payments are the customer's bank-code journal lines with
                        ' CodeX 1 that are not yet invoiced; their sum is negative when such
                        ' payments exist, and only then is the user asked.
                        SamleRec4.Open("Select * From Journal Where Kode=" & oKodeBank & " AND CodeX=1 AND KID=" & SamleRec2.Fields("KID").Value & " AND Fakturert=0", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        Do While Not SamleRec4.EOF
                            AkontoHon = AkontoHon + BNum(SamleRec4.Fields("Hon").Value)
                            SamleRec4.MoveNext()
                        Loop
                        If AkontoHon < 0 Then
                            Og = "Kunde: " & Kunde.KundeIDAvFaktID(FaktID) & " " & Kunde.KundeNavnAvID(Kunde.KundeIDAvFaktID(FaktID)) & vbCrLf & vbCrLf
                            Og = Og & "har á konto innbetaling på " & Format(AkontoHon, "Currency") & ". Skal dette brukes på denne faktura?"
                            ' No is the default button. With Yes, AkontoHon is stored on the
                            ' invoice entry and the customer's bank lines with CodeX 1 are marked
                            ' as invoiced on this invoice; with No they stay open for a later run.
                            If MessageBox.Show(Og, "Fakturer á konto betaling?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                                For j = 1 To UBound(FaktIDHon)
                                    If FaktIDHon(j).FaktID = FaktID Then
                                        FaktIDHon(j).AkontoHon = AkontoHon
                                        '6.04.02 Akonto sett inn i journal altså 1030 linje med komp kode
                                        mod_Main.LabCon.Execute("Update Journal Set Fakturert=-1, FaktID=" & FaktID & " Where KID=" & SamleRec2.Fields("KID").Value & " AND Kode=" & oKodeBank & " And Codex=1")
                                    End If
                                Next

                            End If
                        End If

                    End If
                    SamleRec2.MoveNext()
                Loop

                If Not IsNothing(OrdreFakt) Then
                    For l = 1 To UBound(OrdreFakt)
                        If OrdreFakt(l).FaktID > 0 Then
                            ' Each linked order's journal rows get today's date, Fakturert 1 and
                            ' this invoice's ID, and its TSkjema row gets the invoice ID; an entry
                            ' still at FaktID 0 is skipped.
                            mod_Main.LabCon.Execute("Update Journal Set Dato=" & sqlDato(Now) & ", Fakturert=1, FaktID=" & OrdreFakt(l).FaktID & " Where TSkjemaID=" & OrdreFakt(l).OrdreID)
                            mod_Main.LabCon.Execute("Update TSkjema Set FaktID=" & OrdreFakt(l).FaktID & " Where ID=" & OrdreFakt(l).OrdreID)
                        End If
                    Next
                End If

                If Not IsNothing(FaktIDHon) Then
                    For j = 1 To UBound(FaktIDHon)
                        WFakt = New ADODB.Recordset
                        ' Reopens the invoice made by LagTomFaktura so its final totals can be
                        ' written.
                        WFakt.Open("Select * From Faktura Where ID=" & FaktIDHon(j).FaktID, mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                        If FaktIDHon(j).FaktID > 0 Then

                            '06.12.03
                            '02.05.05
                            If BNum(mod_Main.Firm.FaktGebyr) > 0 Then
                                'Legger på gebyr avsnitt i journal og endrer hontotal i Faktura (WFakt)
                                SamleRec.AddNew()
                                ' A positive firm fee adds a fee journal line, which carries VAT
                                ' only when the invoice has VAT-able amounts, going by MvaHon
                                ' before discount.
                                SamleRec.Fields("WID").Value = Wkr.ID
                                SamleRec.Fields("FaktID").Value = FaktIDHon(j).FaktID
                                SamleRec.Fields("Fakturert").Value = -1
                                SamleRec.Fields("Status").Value = "F"
                                SamleRec.Fields("Dato").Value = dFormat(Now)
                                SamleRec.Fields("Pris").Value = BNum(mod_Main.Firm.FaktGebyr)
                                SamleRec.Fields("Hon").Value = BNum(mod_Main.Firm.FaktGebyr)
                                If FaktIDHon(j).MvaHon > 0 Then
                                    SamleRec.Fields("MvaBel").Value = mod_Main.Firm.FaktGebyr / 100 * mod_Main.Firm.MvaSats
                                    SamleRec.Fields("Mva").Value = True
                                    SamleRec.Fields("MvaSats").Value = mod_Main.Firm.MvaSats
                                Else
                                    SamleRec.Fields("MvaBel").Value = 0
                                    SamleRec.Fields("Mva").Value = False
                                    SamleRec.Fields("MvaSats").Value = 0
                                End If
                                SamleRec.Fields("KID").Value = WFakt.Fields("KID").Value
                                SamleRec.Fields("Kode").Value = oKodeGebyr
                                SamleRec.Fields("Tekst").Value = "Gebyr på Faktura nr. " & WFakt.Fields("Nr").Value & " " & Format(mod_Main.Firm.FaktGebyr, "Currency")
                                SamleRec.Update()

                                If FaktIDHon(j).MvaHon > 0 Then
                                    ' Hon is the discounted total plus the fee and its VAT, and
                                    ' RestBel also adds the negative on-account sum: FaktHon 1305,
                                    ' fee 50, MvaSats 25 and AkontoHon -300 give Hon 1367.5 and
                                    ' RestBel 1067.5.
                                    WFakt.Fields("Hon").Value = BNum(FaktIDHon(j).FaktHon) + BNum(mod_Main.Firm.FaktGebyr) + mod_Main.Firm.FaktGebyr / 100 * mod_Main.Firm.MvaSats
                                    WFakt.Fields("RestBel").Value = BNum(FaktIDHon(j).FaktHon) + BNum(FaktIDHon(j).AkontoHon) + BNum(mod_Main.Firm.FaktGebyr) + mod_Main.Firm.FaktGebyr / 100 * mod_Main.Firm.MvaSats
                                Else
                                    WFakt.Fields("Hon").Value = BNum(FaktIDHon(j).FaktHon) + BNum(mod_Main.Firm.FaktGebyr)
                                    WFakt.Fields("RestBel").Value = BNum(FaktIDHon(j).FaktHon) + BNum(FaktIDHon(j).AkontoHon) + BNum(mod_Main.Firm.FaktGebyr)
                                End If
                            Else
                                ' Without a fee, Hon is the discounted total and RestBel is the
                                ' same amount less any accepted on-account payment.
                                WFakt.Fields("Hon").Value = BNum(FaktIDHon(j).FaktHon)
                                WFakt.Fields("RestBel").Value = BNum(FaktIDHon(j).FaktHon) + BNum(FaktIDHon(j).AkontoHon)
                            End If

                            ' With OCR turned on, MakeNOCR builds the reference from Wkr.ID and
                            ' the invoice number read from the row, before the row is saved.
                            If Firm.UseOcr Then WFakt.Fields("Ocr").Value = mod_Faktura.MakeNOCR("", CStr(Wkr.ID), BStr(WFakt.Fields("Nr").Value))
                            WFakt.Update()

                            'Fakturalinje
                            SamleRec.AddNew()
                            SamleRec.Fields("WID").Value = Wkr.ID
                            SamleRec.Fields("FaktID").Value = FaktIDHon(j).FaktID
                            SamleRec.Fields("Fakturert").Value = -1
                            SamleRec.Fields("Status").Value = "F"
                            SamleRec.Fields("Dato").Value = dFormat(Now)
                            ' The invoice line carries the invoice total WFakt Hon, fee included,
                            ' so that the account balance (which has no 2500 lines) and RestBel
                            ' agree.
                            SamleRec.Fields("Pris").Value = BNum(WFakt.Fields("Hon").Value)
                            SamleRec.Fields("Hon").Value = BNum(WFakt.Fields("Hon").Value)
                            SamleRec.Fields("KID").Value = WFakt.Fields("KID").Value
                            SamleRec.Fields("Kode").Value = oKodeFaktura
                            SamleRec.Fields("Tekst").Value = "Spesifisert Faktura nr. " & WFakt.Fields("Nr").Value & " " & Format(WFakt.Fields("Hon").Value, "Currency")
                            SamleRec.Update()
                        End If

                        'Mva Rabatt
                        If FaktIDHon(j).MvaRabHon > 0 Then
                            ' Discount lines are booked per invoice, not per order, with negative
                            ' Hon, and the VAT-able one also carries negative VAT: MvaRabHon 100
                            ' at MvaSats 25 gives Hon -100 and MvaBel -25.
                            SamleRec.AddNew()
                            SamleRec.Fields("WID").Value = Wkr.ID
                            SamleRec.Fields("FaktID").Value = FaktIDHon(j).FaktID
                            SamleRec.Fields("Fakturert").Value = -1
                            SamleRec.Fields("Status").Value = "F"
                            SamleRec.Fields("Dato").Value = dFormat(Now)
                            SamleRec.Fields("Hon").Value = FaktIDHon(j).MvaRabHon * -1
                            SamleRec.Fields("MvaBel").Value = FaktIDHon(j).MvaRabHon / 100 * mod_Main.Firm.MvaSats * -1
                            SamleRec.Fields("KID").Value = WFakt.Fields("KID").Value
                            SamleRec.Fields("Kode").Value = oKodeMvaRab
                            SamleRec.Fields("Tekst").Value = "Avgiftspliktig rabatt på Samlefaktura nr. " & WFakt.Fields("Nr").Value
                            SamleRec.Update()
                        End If

                        'Nonmva Rabatt
                        If FaktIDHon(j).NonMvaRabHon > 0 Then
                            SamleRec.AddNew()
                            SamleRec.Fields("WID").Value = Wkr.ID
                            SamleRec.Fields("FaktID").Value = FaktIDHon(j).FaktID
                            SamleRec.Fields("Fakturert").Value = -1
                            SamleRec.Fields("Status").Value = "F"
                            SamleRec.Fields("Dato").Value = dFormat(Now)
                            SamleRec.Fields("Hon").Value = FaktIDHon(j).NonMvaRabHon * -1
                            SamleRec.Fields("MvaBel").Value = 0
                            SamleRec.Fields("KID").Value = WFakt.Fields("KID").Value
                            SamleRec.Fields("Kode").Value = oKodeNonMvaRab
                            SamleRec.Fields("Tekst").Value = "Avgiftsfri rabatt på Samlefaktura nr. " & WFakt.Fields("Nr").Value
                            SamleRec.Update()
                        End If

                    Next j
                End If
            End If

            If Not IsNothing(FaktIDHon) Then
                Dim SpesOrdre1 As Boolean
                ' The spec option is read back from the registry, where
                ' chkSpesOrdre_CheckedChanged saves it, and not from the checkbox itself.
                SpesOrdre1 = CBool(GetSetting(AppName, "Faktura", "SpesOrdre", CStr(True)))
                For j = 1 To UBound(FaktIDHon)
                    ' Combined invoices print with the third flag set to True and the stored spec
                    ' option as the fourth flag.
                    Call mod_Faktura.PrintFaktura(FaktIDHon(j).FaktID, False, True, SpesOrdre1, False)
                Next
            End If
        End If

        If Not IsNothing(FaktPID) Then
            For j = 1 To UBound(FaktPID)
                ' FaktPID holds the credit notes billed by LagFaktura2 in the first pass, plus
                ' whatever earlier calls left in it while the form was open.
                Call mod_Faktura.PrintFaktura(FaktPID(j), False, False, True, False)
            Next
        End If


        If CheckIfIsLoaded("Innbetaling", False) Then
            bUpdateInnbetaling = True
        End If
        If CheckIfIsLoaded("Notaoversikt", False) Then
            bUpdateNotaoversikt = True
        End If

        ' Closing the form ends the run, while the handler below leaves the form open.
        Me.Close()

        Exit Sub
feil:
        ' The handler only shows the error; nothing written before the error is undone here.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Bills one status 7 order on its own. The Pos parameter is a position in jID, not a
    ''' TSkjema ID. The method sums un-invoiced code 110000 lines split by VAT, creates a Faktura
    ''' row and a 3100 or 3120 journal line, adds discount lines, marks all the order's journal
    ''' rows, and sets the order status.
    ''' </summary>
    Private Sub LagFaktura2(ByVal Pos As Integer)
        '*************Ta opp sum av faktisk Fakturaen aktuelle kunden
        Dim FaktTot As Double
        Dim FaktID As Long
        Dim FaktNr As Long
        Dim FaktAnt As Short
        Dim Fakt As ADODB.Recordset
        Dim Jrn As ADODB.Recordset
        Dim Jrn2 As ADODB.Recordset
        Dim Ordre As ADODB.Recordset
        Dim Ordre1 As ADODB.Recordset
        Dim KID As Long
        Dim FaktForfall As Integer
        Dim NonMvaHon, MvaHon, Beløp, RabHon As Double
        Dim SamleRabatt, NonMvaRabHon As Double
        Dim Rabatt As Single
        Dim Ordrestatus As Ordrestatus

        On Error GoTo feil

        Dim a As ADODB.Connection
        ' Its own client-side connection, used only for the Faktura recordset and closed on the
        ' normal path.
        a = New ADODB.Connection
        a.ConnectionString = ConStr
        a.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        a.Open()

        FaktAnt = 0

        If jID(Pos) > 0 Then

            FaktTot = 0
            MvaHon = 0
            NonMvaHon = 0
            Beløp = 0

            KID = mod_Main.Kunde.KundeIDAvTSkjemaID(jID(Pos))
            Ordre = New ADODB.Recordset
            Ordre.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & jID(Pos) & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Ordre.EOF Then
                Beløp = IIf(IsDBNull(Ordre.Fields("SumOfHon").Value) = True, 0, Ordre.Fields("SumOfHon").Value)
            Else
                Beløp = 0
            End If

            '**********************************************************
            'Finn ut om det er Ordre eller Kreditnota ************
            Fakt = New ADODB.Recordset
            Fakt.Open("Select * From Faktura Where Slettet=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Ordre1 = New ADODB.Recordset
            Ordre1.Open("Select ID,StatusID From TSkjema Where ID=" & jID(Pos), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Ordre1.EOF Then
                Ordrestatus = Ordre1.Fields("StatusID").Value
            End If

            'Rabatt med og uten mva
            Jrn2 = New ADODB.Recordset
            ' All goods lines of the order, invoiced or not, feed the discount sums; a line counts
            ' only when its Rabatt field is above 0, and the discount is how much Hon falls short
            ' of Ant times Pris.
            Jrn2.Open("Select * From Journal Where Kode=" & oKodeVare & " AND TSkjemaID=" & jID(Pos), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Jrn2.EOF Then
                SamleRabatt = 0
                NonMvaRabHon = 0
                Do While Not Jrn2.EOF
                    If Jrn2.Fields("Mva").Value <> 0 Then
                        If Jrn2.Fields("Rabatt").Value > 0 Then
                            ' Example with Ant 2, Pris 100 and Hon 180: 200 - 180 = 20.
                            ' The rabatt line further down then books Hon -20.
                            SamleRabatt = SamleRabatt + (Jrn2.Fields("Ant").Value * Jrn2.Fields("Pris").Value - Jrn2.Fields("Hon").Value)
                        End If
                    Else
                        If Jrn2.Fields("Rabatt").Value > 0 Then
                            NonMvaRabHon = NonMvaRabHon + (Jrn2.Fields("Ant").Value * Jrn2.Fields("Pris").Value - Jrn2.Fields("Hon").Value)
                        End If
                    End If
                    Jrn2.MoveNext()
                Loop
            End If

            FaktForfall = mod_Main.Kunde.KredittDager(KID)

            If Ordrestatus = mod_Main.Ordrestatus.nKlarTilFakturering Then
                Rabatt = 0
            Else
                Rabatt = 0
            End If

            Jrn2 = New ADODB.Recordset
            ' The amount billed comes only from code 110000 lines that are neither invoiced nor
            ' deleted, split by the Mva flag.
            Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(Pos) & " And Fakturert=0 And Slettet=0 And Kode=110000 Order By Dato", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Jrn2.EOF Then
                Do While Not Jrn2.EOF
                    If Rabatt > 0 Then
                        If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                            If Jrn2.Fields("Mva").Value <> 0 Then
                                'Med mva
                                MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value) - BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                RabHon = RabHon + BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                            Else
                                'Uten mva
                                NonMvaHon = NonMvaHon + BNum(Jrn2.Fields("Hon").Value) - BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                                RabHon = RabHon + BNum(Jrn2.Fields("Hon").Value) / 100 * Rabatt
                            End If
                        End If
                    Else
                        If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                            If Jrn2.Fields("Mva").Value <> 0 Then
                                'Med mva
                                MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value)
                            Else
                                'Uten mva
                                NonMvaHon = NonMvaHon + BNum(Jrn2.Fields("Hon").Value)
                            End If
                        End If
                        RabHon = 0
                    End If
                    Jrn2.MoveNext()
                Loop
            End If

            ' MvaHon 800, NonMvaHon 100 and MvaSats 25 give 100 + 800 + 200 = 1100.
            FaktTot = NonMvaHon + MvaHon + MvaHon / 100 * mod_Main.Firm.MvaSats

            ' A total of 0 makes no Faktura row and leaves the order and its journal rows
            ' untouched.
            If FaktTot <> 0 Then
                Jrn = New ADODB.Recordset
                Jrn.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                'Lager faktura og oppdaterer faktura og journal sql
                Fakt.AddNew()

                '24.10.00
                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    'Nesste Faktura
                    FaktNr = mod_Counter.NesteFakt
                ElseIf Ordrestatus = mod_Main.Ordrestatus.nKreditNota Then
                    'Neste Kreditnota
                    FaktNr = mod_Counter.NesteKred
                End If

                '15.03.03
                Fakt.Fields("Nr").Value = FaktNr
                ' The number comes from the invoice counter or the credit-note counter according
                ' to the status; with any other status FaktNr stays 0.
                Jrn.AddNew()
                Jrn.Fields("WID").Value = Wkr.ID
                Jrn.Fields("Fakturert").Value = -1
                Jrn.Fields("Status").Value = "F"
                Jrn.Fields("Dato").Value = dFormat(Now)
                Jrn.Fields("Ant").Value = 1
                Jrn.Fields("Pris").Value = 0
                Jrn.Fields("Hon").Value = FaktTot
                Jrn.Fields("Pris").Value = FaktTot
                Jrn.Fields("KID").Value = KID
                Fakt.Fields("KID").Value = KID
                Fakt.Fields("Nr2").Value = 0
                Fakt.Fields("Dato").Value = dFormat(Now)
                Fakt.Fields("Hon").Value = FaktTot
                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    Jrn.Fields("Kode").Value = oKodeFaktura
                    Jrn.Fields("Tekst").Value = "Spesifisert Faktura nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                    Fakt.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, FaktForfall, Now))
                    Fakt.Fields("RestBel").Value = FaktTot

                    'OCR
                    If Firm.UseOcr Then
                        ' OCR is set only on an invoice, from Wkr.ID and the new number.
                        Fakt.Fields("Ocr").Value = MakeNOCR("", CStr(Wkr.ID), BStr(Fakt.Fields("Nr").Value))
                    End If

                Else
                    Jrn.Fields("Kode").Value = oKodeKreditnota
                    Jrn.Fields("Tekst").Value = "Spesifisert Kreditnota nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(FaktTot, "Fixed")
                    ' A credit note opens with RestBel equal to its total and Kredit set to -1,
                    ' and gets no due date.
                    Fakt.Fields("Hon").Value = FaktTot
                    Fakt.Fields("RestBel").Value = FaktTot
                    Fakt.Fields("Kredit").Value = -1
                End If
                Fakt.Fields("RID").Value = Firm.ID
                Fakt.Fields("WID").Value = Wkr.ID

                ' Saving the Faktura row first gives it the ID that the journal line, the discount
                ' lines, FaktPID and TSkjema all refer to.
                Fakt.Update()
                FaktID = Fakt.Fields("ID").Value
                Jrn.Fields("FaktID").Value = Fakt.Fields("ID").Value
                Jrn.Update()

                ' The discount lines follow the invoice line on the same Jrn recordset, each with
                ' negative Hon, and only the VAT-able one carries VAT.
                If SamleRabatt <> 0 Then
                    'Legg på rabattlinje
                    Jrn.AddNew()
                    Jrn.Fields("WID").Value = Wkr.ID
                    Jrn.Fields("FaktID").Value = FaktID
                    Jrn.Fields("Fakturert").Value = -1
                    Jrn.Fields("Status").Value = "F"
                    Jrn.Fields("Dato").Value = dFormat(Now)
                    Jrn.Fields("Hon").Value = SamleRabatt * -1
                    ' Example with SamleRabatt 20 and MvaSats 25: Hon is -20 and MvaBel is -5.
                    Jrn.Fields("MvaBel").Value = (SamleRabatt / 100 * Firm.MvaSats) * -1
                    Jrn.Fields("KID").Value = KID
                    Jrn.Fields("Kode").Value = oKodeMvaRab
                    Jrn.Fields("Tekst").Value = "Avgiftspliktig rabatt på Samlefaktura nr. " & FaktNr
                    Jrn.Update()
                End If

                If NonMvaRabHon <> 0 Then
                    Jrn.AddNew()
                    Jrn.Fields("WID").Value = Wkr.ID
                    Jrn.Fields("FaktID").Value = FaktID
                    Jrn.Fields("Fakturert").Value = -1
                    Jrn.Fields("Status").Value = "F"
                    Jrn.Fields("Dato").Value = dFormat(Now)
                    Jrn.Fields("Hon").Value = NonMvaRabHon * -1
                    Jrn.Fields("MvaBel").Value = 0
                    Jrn.Fields("KID").Value = KID
                    Jrn.Fields("Kode").Value = oKodeNonMvaRab
                    Jrn.Fields("Tekst").Value = "Avgiftsfri rabatt på Samlefaktura nr. " & FaktNr
                    Jrn.Update()
                End If

                ' FaktPID may already hold earlier invoices from this run, so the new ID goes one
                ' past its current upper bound, starting at slot 1 when the array is still
                ' Nothing.
                If IsNothing(FaktPID) Then
                    FaktAnt = 1
                Else
                    FaktAnt = UBound(FaktPID) + 1
                End If
                ReDim Preserve FaktPID(FaktAnt)
                FaktPID(FaktAnt) = Fakt.Fields("ID").Value

                '20050911
                LabCon.Execute("Update TSkjema Set FaktID=" & Fakt.Fields("ID").Value & " Where ID=" & jID(Pos))

                'Sette join rader til fakturert
                Jrn2 = New ADODB.Recordset
                ' Marks every journal row of the order, of any code, as invoiced on this Faktura.
                Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(Pos), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Do While Not Jrn2.EOF
                    Jrn2.Fields("Fakturert").Value = -1
                    Jrn2.Fields("FaktID").Value = Fakt.Fields("ID").Value
                    Jrn2.Update()
                    Jrn2.MoveNext()
                Loop
                Fakt.Close()
                Jrn2.Close()

                If Ordrestatus = Ordrestatus.nKlarTilFakturering Then
                    Call SettNotaStatus(jID(Pos), Ordrestatus.nFakturert)
                ElseIf Ordrestatus = Ordrestatus.nKreditNota Then
                    Call SettNotaStatus(jID(Pos), Ordrestatus.nKreditert)
                End If
            End If
        End If

        a.Close()

        Exit Sub

feil:

        ' The handler shows the error and returns normally, so SjekkOgLagFaktura goes on with the
        ' next order.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Sub

    ''' <summary>
    ''' Stages one order for a combined invoice as a SamleFaktura row with FaktID 0, where Pos is a
    ''' position in jID. The order's code 110000 journal lines that are neither invoiced nor deleted
    ''' are summed into MvaHon and NonMvaHon by the Mva flag, then VAT and a total are added and
    ''' True is returned.
    ''' </summary>
    Private Function LagSamleFaktura2(ByVal Pos As Integer) As Boolean
        '*************Ta opp sum av faktisk Fakturaen aktuelle kunden
        Dim FaktTot As Double
        Dim k As Integer
        Dim Jrn2 As ADODB.Recordset
        Dim NonMvaHon, MvaHon As Double
        Dim Ordrestatus As Ordrestatus
        Dim Rabatt As Double

        Dim SamleRec As ADODB.Recordset
        Dim SamleRec5 As ADODB.Recordset

        On Error GoTo feil

        Dim a As ADODB.Connection
        a = New ADODB.Connection
        a.ConnectionString = ConStr
        a.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        a.Open()

        k = 0

        SamleRec5 = New ADODB.Recordset
        SamleRec5.Open("Select * From SamleFaktura Where ID=0", a, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' An ID of 0 or below, or a missing TSkjema row, writes nothing but still returns True.
        If jID(Pos) > 0 Then

            FaktTot = 0
            MvaHon = 0
            NonMvaHon = 0
            Rabatt = 0

            SamleRec = New ADODB.Recordset
            SamleRec.Open("Select * From TSkjema Where ID=" & jID(Pos), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not SamleRec.EOF Then
                Ordrestatus = SamleRec.Fields("StatusID").Value
                SamleRec5.AddNew()
                SamleRec5.Fields("OrdreID").Value = SamleRec.Fields("ID").Value
                SamleRec5.Fields("KID").Value = SamleRec.Fields("KID").Value
                SamleRec5.Fields("FaktID").Value = 0
                SamleRec5.Fields("MvaHon").Value = SamleRec.Fields("Sum").Value

                '20030409
                'Mva og Non-Mva avsnitt
                Jrn2 = New ADODB.Recordset
                Jrn2.Open("Select * From Journal Where TSkjemaID=" & jID(Pos) & " And Fakturert=0 And Slettet=0 And Kode=110000 Order By Dato", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not Jrn2.EOF Then
                    Do While Not Jrn2.EOF
                        '17.09.02
                        If BNum(Jrn2.Fields("Hon").Value) <> 0 Then
                            If Jrn2.Fields("Mva").Value <> 0 Then
                                'Med mva
                                MvaHon = MvaHon + BNum(Jrn2.Fields("Hon").Value)
                            Else
                                'Uten mva
                                NonMvaHon = NonMvaHon + BNum(Jrn2.Fields("Hon").Value)
                            End If

                        End If
                        Jrn2.MoveNext()
                    Loop
                End If

                ' These two sums are what the second pass of SjekkOgLagFaktura reads back for each
                ' customer.
                SamleRec5.Fields("MvaHon").Value = MvaHon
                SamleRec5.Fields("NonMvaHon").Value = NonMvaHon

                SamleRec5.Fields("MvaSats").Value = mod_Main.Firm.MvaSats

                ' MvaHon 1000, NonMvaHon 200 and MvaSats 25 give MvaBel 250 and TotalSum 1450; the
                ' rate used is stored with the row.
                SamleRec5.Fields("MvaBel").Value = MvaHon / 100 * mod_Main.Firm.MvaSats
                SamleRec5.Fields("TotalSum").Value = MvaHon + NonMvaHon + BNum(SamleRec5.Fields("MvaBel").Value)
                SamleRec5.Update()
            End If
        End If

        ' Return True stops the normal path from running on into the handler.
        Return True

feil:

        ' After an error the function ends without a Return, so it yields the Boolean default
        ' False, and the caller leaves the order's status unchanged.
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Function

    ''' <summary>
    ''' Creates an empty invoice for a customer and returns its Faktura ID. It draws the next
    ''' invoice number, sets Hon and RestBel to 0 for the caller to fill in, and stores the firm fee
    ''' when that fee is positive. It has no handler of its own, so an error goes to the handler in
    ''' SjekkOgLagFaktura.
    ''' </summary>
    Private Function LagTomFaktura(ByVal KID As Long) As Long
        Dim WFakt As ADODB.Recordset
        Dim Kredittdger As Short
        Dim FaktNr As Long

        WFakt = New ADODB.Recordset
        WFakt.Open("Select * From Faktura Where ID=0", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        Kredittdger = mod_Main.Kunde.KredittDager(KID)

        '***********************************************
        '24.10.00
        FaktNr = mod_Counter.NesteFakt()

        WFakt.AddNew()
        WFakt.Fields("Nr").Value = FaktNr
        WFakt.Fields("KID").Value = KID
        WFakt.Fields("Nr2").Value = 0
        WFakt.Fields("Dato").Value = dFormat(Now)
        WFakt.Fields("Hon").Value = 0
        WFakt.Fields("RID").Value = Firm.ID
        WFakt.Fields("WID").Value = Wkr.ID

        ' With chkForfall checked, the date picked in cboForfall becomes the due date of every
        ' combined invoice in the run; otherwise it is today plus the customer's credit days, so
        ' 14 credit days give a due date two weeks from today.
        If chkForfall.Checked Then
            WFakt.Fields("Forfall").Value = dFormat(cboForfall.Value)
        Else
            WFakt.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, Kredittdger, Now))
        End If

        If BNum(Firm.FaktGebyr) > 0 Then
            WFakt.Fields("FaktGebyr").Value = BNum(Firm.FaktGebyr)
        End If

        WFakt.Fields("RestBel").Value = 0

        '************
        WFakt.Update()
        '************
        Return WFakt.Fields("ID").Value
    End Function

    ''' <summary>
    ''' Rebuilds jID from the current selection every time it changes: slot 0 is reset and left
    ''' unused, and each selected row's ID cell goes into the next slot, so three selected rows give
    ''' UBound 3.
    ''' </summary>
    Private Sub fGrid_SelectionChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fGrid.SelectionChanged
		Dim U As Janus.Windows.GridEX.GridEXSelectedItem
		Dim X As Short
		
		X = 0
		ReDim jID(0)
		
		For	Each U In fGrid.SelectedItems
			X = X + 1
			ReDim Preserve jID(X)
			jID(X) = U.GetRow.Cells("ID").Value
		Next U
		
	End Sub
	
    ''' <summary>
    ''' Only saves the choice; SjekkOgLagFaktura reads it back from the registry when it prints.
    ''' </summary>
    Private Sub chkSpesOrdre_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkSpesOrdre.CheckedChanged
		SaveSetting(AppName, "Faktura", "SpesOrdre", chkSpesOrdre.Checked)
	End Sub
	
    ''' <summary>
    ''' Saves the choice and enables cboForfall to match, while LagTomFaktura reads the checkbox
    ''' directly.
    ''' </summary>
    Private Sub chkForfall_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkForfall.CheckedChanged
		
		SaveSetting(AppName, "Faktura", "Forfall", chkForfall.Checked)
		
		If chkForfall.Checked Then
			cboForfall.Enabled = True
		Else
			cboForfall.Enabled = False
		End If
	End Sub
End Class
