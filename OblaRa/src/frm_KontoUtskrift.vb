' Builds a customer account statement from the Journal and Faktura tables and shows it in sGrid,
' with an opening-balance row, the rows in the chosen period and a closing-balance row. Load,
' Timer1_Tick and cmdHent all end in HentKundeSaldo, which reads the date range from cboFra and
' cboTil, so those combos must be set before each call. The customer is the ID field when it is
' above 0, otherwise Kunde.ID. Clicking a grid row copies its ID and Kode into txtID and txtKode,
' and the "Slett" tool passes them to SjekkLinje. SjekkLinje reverses or deletes that journal line
' after confirmations and then raises shared refresh flags, one of which Timer1_Tick polls to
' rebuild the statement.
Imports ADODB
Imports Janus.Windows.GridEX
Imports Infragistics.Win.UltraWinToolbars
Imports System.Math
Public Class frm_KontoUtskrift
    ''' <summary>
    ''' Customer to show; Load, Timer1_Tick, cmdHent and both print headers use it when above 0 and
    ''' fall back to Kunde.ID otherwise.
    ''' </summary>
    Public ID As Long
    Private Sub frm_KontoUtskrift_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Clearing ID on close means a later Load on the same instance uses Kunde.ID unless the
        ' caller sets ID again.
        ID = 0
    End Sub

    Private Sub frm_KontoUtskrift_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The current calendar year is only a starting value; both branches below replace it with
        ' the customer's journal date span before anything is loaded.
        cboFra.Value = CDate("01.01." & Year(Today))
        cboTil.Value = CDate("31.12." & Year(Today))
        ' With an explicit ID the form is maximised and Timer1 is stopped, so the
        ' bUpdateKontoutskrift refresh only reaches the Kunde.ID view.
        If ID > 0 Then
            WindowState = FormWindowState.Maximized
            Timer1.Enabled = False

            ' HentKundeSaldo reads cboFra and cboTil, so the combos are moved to the journal
            ' date span first.
            cboFra.Value = Jr.MinJournalDato(ID)
            cboTil.Value = Jr.MaxJournalDato(ID)
            HentKundeSaldo(ID)
        Else
            ' Same sequence as above for the current Kunde.ID: dates first, then the load that
            ' reads them.
            cboFra.Value = Jr.MinJournalDato(Kunde.ID)
            cboTil.Value = Jr.MaxJournalDato(Kunde.ID)
            HentKundeSaldo(Kunde.ID)
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the whole statement table on each call. It sums activity before cboFra into an
    ''' opening row, then adds one row per journal line between cboFra and cboTil while keeping
    ''' running totals. It finishes with a closing row of those totals and binds the table to sGrid.
    ''' </summary>
    Private Sub HentKundeSaldo(ByVal ID As Long)
        Dim sTable As Data.DataTable
        Dim sCol As Data.DataColumn
        Dim sRow As Data.DataRow
        Dim Rs1 As Recordset
        Dim Rs2 As Recordset

        sGrid.Dock = DockStyle.Fill
        ' Column order matters: sGrid_Click reads Cells(0) as ID and Cells(7) as Kode, so adding
        ' or moving columns ahead of Kode changes what Slett acts on.
        sTable = New Data.DataTable("Kontouskrift")
        sCol = New Data.DataColumn("ID", GetType(Long))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Nr", GetType(Integer))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Dato", GetType(String))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Tekst", GetType(String))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Hon", GetType(Double))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Restbel", GetType(Double))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Betdato", GetType(String))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("Kode", GetType(Long))
        sTable.Columns.Add(sCol)
        sCol = New Data.DataColumn("MotRef", GetType(String))
        sTable.Columns.Add(sCol)

        ' SaldoHon and SaldoRest hold the opening balance; PeriodeHon and PeriodeRest carry the
        ' running totals that become the closing row.
        Dim SaldoHon As Double = 0
        Dim SaldoRest As Double = 0
        Dim PeriodeHon As Double = 0
        Dim PeriodeRest As Double = 0

        ' The first branch sums Hon over all listed codes and the second sums Faktura.RestBel over
        ' the three 31xx codes only, each with NULL in the other column. The loop adds both rows
        ' and treats NULL as 0. Dato is compared with a strict "<", so lines on the from date fall
        ' into the period query, whose BETWEEN includes both ends.
        Dim sSQL = "SELECT SUM(Journal.Hon) AS Hon, NULL AS Restbel " & _
                  "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                  "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (1010, 1015, 1020, 1030, 1040, 3100, 3110, 3120)) " & _
                  "AND (Journal.Dato < " & sqlDato(cboFra.Value) & ")" & _
                 " UNION " & _
                  "SELECT NULL AS Hon, SUM(Faktura.RestBel) AS Restbel " & _
                  "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                  "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (3100, 3110, 3120)) " & _
                  "AND (Journal.Dato < " & sqlDato(cboFra.Value) & ")"
        Rs1 = New Recordset
        Rs1.Open(sSQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' With both sums NULL, UNION collapses the two identical rows into one, which still adds 0
        ' to each total.
        If Not Rs1.EOF Then
            Do Until Rs1.EOF
                SaldoHon += IIf(IsDBNull(Rs1.Fields("Hon").Value), 0, Rs1.Fields("Hon").Value)
                SaldoRest += IIf(IsDBNull(Rs1.Fields("RestBel").Value), 0, Rs1.Fields("RestBel").Value)
                Rs1.MoveNext()
            Loop
        Else
            SaldoHon = 0
            SaldoRest = 0
        End If

        ' Both branches add the same summary row, so the opening row is always present. Prior sums
        ' of Hon 500 and RestBel 120 give a row of 500 and 120; no prior activity gives zeros.
        If SaldoHon <> 0 Or SaldoRest <> 0 Then
            sRow = sTable.NewRow
            ' ID 0 and Kode 0 mark summary rows; selecting one puts 0 in txtID and txtKode, and
            ' the Slett guard then skips it.
            sRow("ID") = 0
            sRow("Tekst") = "Inngående saldo"
            sRow("Hon") = SaldoHon
            sRow("Restbel") = SaldoRest
            sRow("Kode") = 0
            sTable.Rows.Add(sRow)
        Else
            sRow = sTable.NewRow
            sRow("ID") = 0
            sRow("Tekst") = "Inngående saldo"
            sRow("Hon") = 0
            sRow("Restbel") = 0
            sRow("Kode") = 0
            sTable.Rows.Add(sRow)
        End If
        ' The running totals start at the opening values so the closing row includes the opening
        ' balance.
        PeriodeHon = SaldoHon
        PeriodeRest = SaldoRest

        ' Four branches are combined. The 31xx codes bring Faktura.RestBel, while the 10xx codes
        ' bring Hon with a NULL RestBel. The remaining two branches list deleted 1030/100000 lines
        ' and live 100000 lines with NULL amounts, so they show in the list but add 0 to the
        ' totals. UNION also drops rows that are identical across branches.
        sSQL = "SELECT Journal.ID, Journal.LinkID, Faktura.Nr, Journal.Kode, Journal.Dato, Journal.Tekst, Journal.Hon, Faktura.RestBel, " & _
                "Faktura.BetDato, Faktura.BankDato " & _
                "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (3100, 3110, 3120)) AND (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " And " & sqlDato(cboTil.Value) & ")" & _
                " UNION " & _
                "SELECT Journal.ID, Journal.LinkID, Faktura.Nr, Journal.Kode, Journal.Dato, Journal.Tekst, Journal.Hon, NULL AS RestBel, " & _
                "Faktura.BetDato, Faktura.BankDato " & _
                "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (1010, 1015, 1020, 1030, 1040)) AND (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " And " & sqlDato(cboTil.Value) & ")" & _
                " UNION " & _
                "SELECT Journal.ID, Journal.LinkID, NULL AS Nr, Journal.Kode, Journal.Dato, Journal.Tekst, NULL AS Hon, NULL AS RestBel, " & _
                "NULL AS BetDato, NULL AS BankDato " & _
                "FROM Journal " & _
                "WHERE (Journal.Slettet = 1) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (1030, 100000)) AND (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " And " & sqlDato(cboTil.Value) & ")" & _
                " UNION " & _
                "SELECT Journal.ID, Journal.LinkID, NULL AS Nr, Journal.Kode, Journal.Dato, Journal.Tekst, NULL AS Hon, NULL AS RestBel, " & _
                "NULL AS BetDato, NULL AS BankDato " & _
                "FROM Journal " & _
                "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (100000)) AND (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " And " & sqlDato(cboTil.Value) & ")"
        ' The ORDER BY sorts the combined result by journal ID first; Dato only breaks ties, so
        ' rows are not strictly in date order.
        sSQL += " ORDER BY Journal.ID, Journal.Dato"
        Rs1 = New Recordset
        Rs1.Open(sSQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Do Until Rs1.EOF
            sRow = sTable.NewRow
            ' IsNumeric turns NULL into 0, so lines without an invoice get Nr 0 and amounts of 0
            ' rather than DBNull.
            sRow("ID") = IIf(IsNumeric(Rs1.Fields("ID").Value), Rs1.Fields("ID").Value, 0)
            sRow("Nr") = IIf(IsNumeric(Rs1.Fields("Nr").Value), Rs1.Fields("Nr").Value, 0)
            ' Dates are stored as formatted strings in a String column, so sorting on Dato or
            ' Betdato in the grid is textual.
            If Not IsDBNull(Rs1.Fields("Dato").Value) Then sRow("Dato") = dFormat(Rs1.Fields("Dato").Value)
            sRow("Tekst") = IIf(IsDBNull(Rs1.Fields("Tekst").Value), "", Rs1.Fields("Tekst").Value)
            sRow("Hon") = IIf(IsNumeric(Rs1.Fields("Hon").Value), Rs1.Fields("Hon").Value, 0)
            sRow("Restbel") = IIf(IsNumeric(Rs1.Fields("Restbel").Value), Rs1.Fields("Restbel").Value, 0)
            ' The Betdato column is filled from Faktura.BankDato; the selected Faktura.BetDato
            ' value is not read here.
            If Not IsDBNull(Rs1.Fields("BankDato").Value) Then sRow("BetDato") = dFormat(Rs1.Fields("BankDato").Value)
            sRow("Kode") = IIf(IsNumeric(Rs1.Fields("Kode").Value), Rs1.Fields("Kode").Value, 0)
            ' For bank-code lines the full Journal row is read again. When CodeX is 1 and
            ' Fakturert is 0, Restbel is set equal to Hon, so that amount also counts in the
            ' Restbel total.
            If BNum(Rs1.Fields("Kode").Value) = oKodeBank Then
                Rs2 = New Recordset
                Rs2.Open("Select * From Journal Where ID=" & Rs1.Fields("ID").Value, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If Not Rs2.EOF Then
                    If Rs2.Fields("CodeX").Value = 1 And Rs2.Fields("Fakturert").Value = 0 Then
                        sRow("RestBel") = sRow("Hon")
                    End If
                End If
            End If
            ' For credit notes MotRef is filled from the first row of a query over all
            ' oKodeTSkjema lines with a positive LinkID. Fakt.NrAvID turns that LinkID into the
            ' shown value.
            If BNum(Rs1.Fields("Kode").Value) = oKodeKreditnota Then
                Rs2 = New Recordset
                Rs2.Open("Select ID, LinkID From Journal Where Kode=" & oKodeTSkjema & " AND LinkID >0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If Not Rs2.EOF Then
                    If BNum(Rs2.Fields("LinkID").Value) > 0 Then
                        sRow("MotRef") = Fakt.NrAvID(CLng(Rs2.Fields("LinkID").Value))
                    End If
                End If
            End If
            ' Utgående saldo is the opening balance plus the period rows. For example, with an
            ' opening Hon of 500 and period rows of 200 and -50, the closing row shows 650.
            PeriodeHon += sRow("Hon")
            PeriodeRest += sRow("Restbel")
            sTable.Rows.Add(sRow)
            Rs1.MoveNext()
        Loop

        SaldoHon = 0
        SaldoRest = 0

        sSQL = "SELECT SUM(Journal.Hon) AS Hon, NULL AS Restbel " & _
                  "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                  "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (1010, 1015, 1020, 1030, 1040, 3100, 3110, 3120)) " & _
                  "AND (Journal.Dato > " & sqlDato(cboTil.Value) & ")" & _
                 " UNION " & _
                  "SELECT NULL AS Hon, SUM(Faktura.RestBel) AS Restbel " & _
                  "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                  "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & ID & ") AND (Journal.Kode IN (3100, 3110, 3120)) " & _
                  "AND (Journal.Dato > " & sqlDato(cboTil.Value) & ")"

        ' Like the opening row, the closing row is always added, with zeros when the opening and
        ' period totals are both 0.
        If PeriodeHon <> 0 Or PeriodeRest <> 0 Then
            sRow = sTable.NewRow
            sRow("ID") = 0
            sRow("Tekst") = "Utgående saldo"
            sRow("Hon") = PeriodeHon
            sRow("Restbel") = PeriodeRest
            sRow("Kode") = 0
            sTable.Rows.Add(sRow)
        Else
            sRow = sTable.NewRow
            sRow("ID") = 0
            sRow("Tekst") = "Utgående saldo"
            sRow("Hon") = 0
            sRow("Restbel") = 0
            sRow("Kode") = 0
            sTable.Rows.Add(sRow)
        End If

        ' Assigning a new table replaces whatever the grid showed before, so each reload starts
        ' the grid from scratch.
        sGrid.DataSource = sTable
    End Sub

    ''' <summary>
    ''' Polls the shared bUpdateKontoutskrift flag and clears it before reloading, so each raise
    ''' gives one rebuild. The reload resets cboFra and cboTil to the journal date span, replacing
    ''' any range the user typed.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If bUpdateKontoutskrift Then
            bUpdateKontoutskrift = False
            If ID > 0 Then
                cboFra.Value = Jr.MinJournalDato(ID)
                cboTil.Value = Jr.MaxJournalDato(ID)
                HentKundeSaldo(ID)
            Else
                cboFra.Value = Jr.MinJournalDato(Kunde.ID)
                cboTil.Value = Jr.MaxJournalDato(Kunde.ID)
                HentKundeSaldo(Kunde.ID)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Toolbar dispatch by tool key; unlike cmdPrint, the "Skriv ut" header also carries the
    ''' current date range.
    ''' </summary>
    Private Sub tBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tBar.ToolClick
        Select Case e.Tool.Key

            Case "Lukk"
                Close()
            Case "Skriv ut"
                sGridPrint.DocumentName = "Kontoutskrift"
                sGridPrint.PageHeaderCenter = "Kontoutskrift " & Kunde.KundeNavnAvID(IIf(ID > 0, ID, Kunde.ID)) & " " & dFormat(cboFra.Value) & " - " & dFormat(cboTil.Value)
                sGridPrint.PageFooterLeft = Firm.Navn
                ' Only the first page's footer is set here; sGridPrint_QueryPageSettings updates
                ' it for each page as printing proceeds.
                sGridPrint.PageFooterRight = "Side " & (sGridPrint.Page + 1)
                sGridPrint.FitColumns = FitColumnsMode.SizingColumns
                sGridPrint.Print()
            Case "Slett"
                ' Runs only after a grid row with a nonzero ID and Kode has been clicked, so the
                ' summary rows can never be sent to SjekkLinje.
                If BNum(txtID.Text) > 0 And BNum(txtKode.Text) > 0 Then
                    SjekkLinje()
                End If
        End Select
    End Sub
    Private Sub Slett(ByVal ID As Long, ByVal Kode As Long)

    End Sub

    ''' <summary>
    ''' Reads the journal line named by txtID and chooses an action from its Kode. Payments
    ''' (oKodePost, oKodeBank) and invoices are soft-deleted after Fakt.RevInnbet or Fakt.RevFaktura
    ''' returns True. A credit note is removed with its journal rows. Text lines are hard-deleted
    ''' inside a transaction, and other invoiced lines only get a warning. Afterwards it closes the
    ''' recordset and raises refresh flags for open forms.
    ''' </summary>
    Private Sub SjekkLinje()

        On Error GoTo ErrFinn
        Dim JID As Long = BNum(txtID.Text)
        Dim Kode As Long = BNum(txtKode.Text)
        Dim Msg As String
        Dim inTrans As Boolean

        ' MLong is 1 while the check runs and is set back to 0 at the end; the single Case 1 below
        ' always runs, and gives Exit Select a way to stop early.
        MLong = 1
        Dim Rs1 As New Recordset

        Rs1.Open("Select * From Journal Where ID=" & JID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not Rs1.EOF Then

            Dim Slettbar As Boolean = False
            Dim Kan100000 As Boolean = False
            Dim UtenKontrollFakt As Boolean = False
            Select Case MLong
                Case 1

                    '== Test for Slettbar i spesilatilfeller
                    If Rs1.Fields("Kode").Value = oKodeTekst Then Kan100000 = True
                    ' Marks for a warning any invoiced line (Fakturert nonzero) whose Kode is none
                    ' of credit note, invoice, bank, post, cash or text; such lines are never
                    ' deleted here.
                    If Rs1.Fields("Kode").Value <> oKodeKreditnota And _
                    Rs1.Fields("Kode").Value <> oKodeFaktura And _
                        Rs1.Fields("Fakturert").Value And _
                        Rs1.Fields("Kode").Value <> oKodeBank And _
                        Rs1.Fields("Kode").Value <> oKodePost And _
                        Rs1.Fields("Kode").Value <> oKodeKontant And _
                        Rs1.Fields("Fakturert").Value <> 0 Then
                        If Not Rs1.Fields("Kode").Value = oKodeTekst Then UtenKontrollFakt = True
                    End If
                    ' A payment dated before today needs two confirmations about ledger reports,
                    ' and one from today needs one. Either way the line is kept: its text gets a
                    ' "Slettet: " prefix, Hon and FaktID become 0 and Slettet is set, and only if
                    ' Fakt.RevInnbet returns True.
                    If Rs1.Fields("Kode").Value = oKodePost Or Rs1.Fields("Kode").Value = oKodeBank Then
                        If Rs1.Fields("Dato").Value < Today Then
                            Msg = "Du har valgt å slette en betaling som er ført på en tidligere dato. Dette endrer regnskapsrapportene for datoen/ perioden som linjen du sletter er ført på. Dette " & _
                            " vil  medføre differanser mellom reskontro og hovedbok dersom rapportene er kjørt ut til bokføring i hovedbok. Vil allikevel slette?"
                            If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                Msg = "Dette er en innbetaling som nå vil bli lagt som slettet på kontoen. " & _
                                "Har du kjørt regnskapsrapporter til bokføring i hovedbok for perioden for betalingsdato, må du påse at nye rapporter blir utstedt og at de gamle rapportene erstattes av de nye. " & _
                                "Er de gamle rapportene bokført må korrigeringer foretas i hovebok!"
                                If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    If Fakt.RevInnbet(Rs1.Fields("ID").Value, Rs1.Fields("FaktID").Value) = True Then
                                        Rs1.Fields("Tekst").Value = "Slettet: " & Rs1.Fields("Tekst").Value
                                        Rs1.Fields("Hon").Value = 0
                                        Rs1.Fields("FaktID").Value = 0
                                        Rs1.Fields("Slettet").Value = True
                                        Rs1.Update()
                                    End If
                                End If
                            End If
                        Else
                            Msg = "Skal denne innbetaling slettes?"
                            If MsgBox(Msg, MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                If Fakt.RevInnbet(Rs1.Fields("ID").Value, Rs1.Fields("FaktID").Value) = True Then
                                    Rs1.Fields("Tekst").Value = "Slettet: " & Rs1.Fields("Tekst").Value
                                    Rs1.Fields("Hon").Value = 0
                                    Rs1.Fields("FaktID").Value = 0
                                    Rs1.Fields("Slettet").Value = True
                                    Rs1.Update()
                                End If
                            End If
                        End If
                    End If
                    ' A credit note may go only while its invoice's Fakt.RestBel still equals its
                    ' Pris. With Pris 1000 and RestBel 400 it is blocked as partly settled; with
                    ' RestBel 1000 it is removed after confirmation. A RestBel above Pris does
                    ' nothing.
                    If Rs1.Fields("Kode").Value = oKodeKreditnota Then
                        If Fakt.RestBel(Rs1.Fields("FaktID").Value) < Rs1.Fields("Pris").Value Then
                            MsgBox("Kreditnota er helt/delvis oppgjort." & vbCrLf & vbCrLf & "Slett innbetalingen før du sletter kreditnotaen.", MsgBoxStyle.Information)
                            Exit Select
                        Else
                            If Fakt.RestBel(Rs1.Fields("FaktID").Value) = Rs1.Fields("Pris").Value Then
                                If MsgBox("Skal denne kreditnota slettes?" & vbCrLf & vbCrLf & _
                                "Alle krediterte linjer vil bli merket fakturert.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    Dim RID As Long = Fakt.RevKreditnota(Rs1.Fields("FaktID").Value)
                                    ' Every Journal row sharing this FaktID is deleted, but only
                                    ' when Fakt.RevKreditnota returns an ID above 0.
                                    If RID > 0 Then LabCon.Execute("Delete From Journal Where FaktID=" & Rs1.Fields("FaktID").Value)
                                End If
                            End If
                        End If
                    End If
                    ' Same RestBel-versus-Pris rule as for credit notes, but an invoice line is
                    ' kept and marked deleted instead of removed.
                    If Rs1.Fields("Kode").Value = oKodeFaktura Then
                        If Fakt.RestBel(Rs1.Fields("FaktID").Value) < Rs1.Fields("Pris").Value Then
                            MsgBox("Fakturaen er helt/delvis betalt." & vbCrLf & vbCrLf & _
                            "Slett innbetalingen før du sletter fakturaen.", MsgBoxStyle.Information)
                            Exit Select
                        Else
                            If Fakt.RestBel(Rs1.Fields("FaktID").Value) = Rs1.Fields("Pris").Value Then
                                If MsgBox("Skal denne faktura slettes?" & vbCrLf & vbCrLf & _
                                "Alle fakturerte linjer vil bli merket ubetalt.", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    If Fakt.RevFaktura(Rs1.Fields("FaktID").Value) = True Then
                                        Rs1.Fields("Tekst").Value = "Slettet: " & Rs1.Fields("Tekst").Value
                                        Rs1.Fields("Slettet").Value = True
                                        Rs1.Update()
                                    End If
                                End If
                            End If
                        End If
                    End If

                    ' Deletes run inside one transaction, children before parents. Linked lines
                    ' come before their work line, and TJournal and TSkjema rows come before the
                    ' journal line. An error in between lands in ErrFinn, which rolls everything
                    ' back.
                    If Kan100000 Then
                        If MsgBox("Skal linjen slettes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                            LabCon.BeginTrans()
                            inTrans = True

                            If Rs1.Fields("Kode").Value = oKodeArbeid Then
                                ' Declining this second prompt still commits the transaction, with
                                ' nothing deleted.
                                If MsgBox("Er du helt sikker på at dette kombinasjonsarbeid samt alle tilhørende linjer skal slettes?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                                    LabCon.Execute("Delete * From Journal Where LinkID=" & Rs1.Fields("ID").Value & " And Kode<>" & oKodeArbeid)
                                    LabCon.Execute("Delete * From Journal Where ID=" & Rs1.Fields("ID").Value)
                                End If
                            ElseIf Rs1.Fields("Kode").Value = oKodeVare Then
                                LabCon.Execute("Delete * From Journal Where ID=" & Rs1.Fields("ID").Value)
                            ElseIf Rs1.Fields("Kode").Value = oKodeTSkjema Then
                                LabCon.Execute("Delete * From TJournal Where SkjemaID=" & Rs1.Fields("TSkjemaID").Value)
                                LabCon.Execute("Delete * From TSkjema Where ID=" & Rs1.Fields("TSkjemaID").Value)
                                LabCon.Execute("Delete * From Journal Where ID=" & Rs1.Fields("ID").Value)
                            Else
                                LabCon.Execute("Delete * From Journal Where ID=" & Rs1.Fields("ID").Value)
                            End If
                            LabCon.CommitTrans()
                            inTrans = False
                        End If
                    End If

                    If UtenKontrollFakt = True Then
                        MsgBox("Du kan ikke slette fakturerte linjer." & vbCrLf & vbCrLf & "Slett Faktura/kvittering først.", MsgBoxStyle.Information)
                    End If

            End Select

        End If
        ' State 1 is ADODB's open state; the recordset is closed only if it is still open.
        If Rs1.State = 1 Then
            Rs1.Close()
            Rs1 = Nothing
        End If
        MLong = 0
        ' Refresh flags are raised only for forms that are loaded; Timer1_Tick here reacts to
        ' bUpdateKontoutskrift, which depends on "Kundekonto" being loaded.
        If CheckIfIsLoaded("Kundekonto", False) Then
            bUpdateKontoutskrift = True
        End If
        If CheckIfIsLoaded("Notaoversikt", False) Then
            bUpdateNotaoversikt = True
        End If
        If CheckIfIsLoaded("Innbetaling", False) Then
            bUpdateInnbetaling = True
        End If
        Exit Sub

' Outside a transaction the error is cleared and Resume Next continues after the failing
' statement, so the closing and flag steps still run.
ErrFinn:
        Err.Clear()
        ' A failed step inside the delete transaction undoes the transaction and stops.
        If inTrans Then LabCon.RollbackTrans() : Exit Sub
        Resume Next

    End Sub

    ''' <summary>
    ''' Copies ID (cell 0) and Kode (cell 7) of the selected rows into the text boxes; with several
    ''' rows selected, the last one wins.
    ''' </summary>
    Private Sub sGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles sGrid.Click
        Dim sSel As GridEXSelectedItem
        For Each sSel In sGrid.SelectedItems
            txtID.Text = sSel.GetRow.Cells(0).Value
            txtKode.Text = sSel.GetRow.Cells(7).Value
        Next
    End Sub

    ''' <summary>
    ''' Only record rows are styled; credit-note lines are shown in red, and all other codes keep
    ''' the default style.
    ''' </summary>
    Private Sub sGrid_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles sGrid.FormattingRow
        If e.Row.RowType = RowType.Record Then
            Dim FS As New GridEXFormatStyle
            Select Case e.Row.Cells("Kode").Value
                Case oKodeKreditnota
                    FS.ForeColor = Color.Red
                    e.Row.RowStyle = FS
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Reloads for the ID field, or Kunde.ID without one, using the dates currently in cboFra
    ''' and cboTil.
    ''' </summary>
    Private Sub cmdHent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdHent.Click
        ' IIf evaluates both arguments, but only the chosen one is passed on.
        HentKundeSaldo(IIf(ID > 0, ID, Kunde.ID))
    End Sub

    ''' <summary>
    ''' Prints the grid as shown; the header has the customer name but no date range.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        sGridPrint.DocumentName = "Kontoutskrift"
        sGridPrint.PageHeaderCenter = "Kontoutskrift " & Kunde.KundeNavnAvID(IIf(ID > 0, ID, Kunde.ID))
        sGridPrint.PageFooterLeft = Firm.Navn
        sGridPrint.PageFooterRight = "Side " & (sGridPrint.Page + 1)
        sGridPrint.FitColumns = FitColumnsMode.SizingColumns
        sGridPrint.Print()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raised before each page is printed, so the footer text follows sGridPrint.Page as printing
    ''' advances.
    ''' </summary>
    Private Sub sGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles sGridPrint.QueryPageSettings
        sGridPrint.PageFooterRight = "Side " & sGridPrint.Page + 1
    End Sub
End Class
