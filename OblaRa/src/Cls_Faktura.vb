' Invoice operations on ADODB recordsets over the shared connection LabCon: look up headings, read
' fields of a Faktura row, and reverse invoices, credit notes, payments and receipts.
' LagKreditnota builds a new invoice or credit note from an order's journal lines. It and the
' reversal methods tie Faktura, Journal, Samlefaktura and TSkjema rows together through FaktID,
' TSkjemaID and KvittID. Order status changes are passed to SettNotaStatus. Module-level values
' such as Firm, Wkr and bUpdateNotaoversikt are read or set along the way.
Imports Microsoft.VisualBasic.Compatibility

Friend Class cls_Faktura
    ''' <summary>
    ''' Maps ID 1, 2 and 3 to a fixed heading. Because the result is preset to an empty string, any
    ''' other ID returns "". Errors show a message box and return whatever was assigned so far.
    ''' </summary>
    Public Function InkassoOverskrift(ByRef ID As Integer) As String
        Dim rs As New ADODB.Recordset
        InkassoOverskrift = ""
        On Error GoTo Whoops

        If ID = 1 Then
            InkassoOverskrift = "Purring"
        ElseIf ID = 2 Then
            InkassoOverskrift = "Inkassovarsel"
        ElseIf ID = 3 Then
            InkassoOverskrift = "Inkasso"
        End If

        Exit Function
Whoops:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Reads the heading from the Company row with this ID. It falls back to "Purring" both when no
    ''' row matches and when the column is null. On an error, a message box is shown and the
    ''' function returns Nothing, since no value was assigned.
    ''' </summary>
    Public Function PurreOverskrift(ByRef ID As Integer) As String
        Dim rs As New ADODB.Recordset
        On Error GoTo Whoops

        ' A forward-only, read-only cursor is enough because one row is read once.
        rs.Open("Select ID, PurreOverskrift From Company Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If Not rs.EOF Then
            If Not IsDBNull(rs.Fields("PurreOverskrift").Value) Then
                PurreOverskrift = BStr(rs.Fields("PurreOverskrift").Value)
            Else
                PurreOverskrift = "Purring"
            End If
        Else
            PurreOverskrift = "Purring"
        End If

        Exit Function
Whoops:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Function
    ''' <summary>
    ''' Returns the RestBel field of the Faktura row, or 0 when no row has that ID. The ByVal Long
    ''' overload further down does the same; which body runs depends on the argument's type.
    ''' </summary>
    Public Function RestBel(ByRef FaktID As Integer) As Double
        Dim Fakt As ADODB.Recordset
        Fakt = New ADODB.Recordset
        RestBel = 0
        Fakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            RestBel = Fakt.Fields("RestBel").Value
        Else
            RestBel = 0
        End If
        Fakt.Close()
    End Function
    ''' <summary>
    ''' Reverses an invoice only when its Hon equals its RestBel; otherwise it returns False and
    ''' changes nothing. It unlinks the invoice's journal lines, returns each order listed in
    ''' Samlefaktura to nKlarTilFakturering, flags the Faktura row as Slettet and deletes its
    ''' Samlefaktura rows.
    ''' </summary>
    Public Function RevFaktura(ByRef FaktID As Integer) As Boolean
        RevFaktura = False
        Dim Fakt As ADODB.Recordset
        Fakt = New ADODB.Recordset
        Fakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            If Fakt.Fields("Hon").Value = Fakt.Fields("RestBel").Value Then
                Dim Jr As New ADODB.Recordset
                'Oppdaterer Journalen
                Jr.Open("Select * From Journal Where FaktID=" & FaktID & " And Kode<>" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Do While Not Jr.EOF
                    Jr.Fields("FaktID").Value = 0
                    Jr.Fields("Fakturert").Value = 0
                    Jr.Update()
                    Jr.MoveNext()
                Loop

                'Setter status på ordrene den tilhører utskriftstatus
                Jr = New ADODB.Recordset
                ' The Samlefaktura rows must be read here, before the delete at the end, because
                ' they are the only source of the order IDs to reset.
                Jr.Open("Select * From Samlefaktura Where FaktID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Do While Not Jr.EOF
                    Call SettNotaStatus(Jr.Fields("OrdreID").Value, Ordrestatus.nKlarTilFakturering)
                    Jr.MoveNext()
                Loop
                ' The Faktura row is kept and flagged rather than removed.
                Fakt.Fields("Slettet").Value = True
                Fakt.Update()
                LabCon.Execute("Delete From Samlefaktura Where FaktID=" & FaktID)
                RevFaktura = True
                Jr.Close()
            Else
                RevFaktura = False
            End If
        Else
            RevFaktura = False
        End If
        Fakt.Close()
    End Function
    ''' <summary>
    ''' Finds the oKodeTSkjema journal line of invoice FaktID and takes the credit order's ID from
    ''' it. It then returns that order's KreditertOrdreID and restores the credited order's status.
    ''' Finally it deletes the credit order, the Faktura row, and the credit order's rows in
    ''' Journal, TJournal, Timebok and JournalMatr. Returns 0 when no such journal line exists.
    ''' </summary>
    Public Function RevKreditnota(ByRef FaktID As Integer) As Long
        Dim Fakt As ADODB.Recordset
        Fakt = New ADODB.Recordset
        Fakt.Open("Select * From Journal Where Kode=" & oKodeTSkjema & " And FaktID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            Dim TSkjemaID As Long
            TSkjemaID = Fakt.Fields("TSkjemaID").Value
            Dim TSkjema As ADODB.Recordset
            TSkjema = New ADODB.Recordset
            TSkjema.Open("Select * From TSkjema Where ID=" & TSkjemaID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not TSkjema.EOF Then
                RevKreditnota = TSkjema.Fields("KreditertOrdreID").Value
                TSkjema = New ADODB.Recordset
                TSkjema.Open("Select * From TSkjema Where ID=" & RevKreditnota, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not TSkjema.EOF Then
                    ' Goes through the module-level instance mod_Main.Fakt. For example, a RestBel
                    ' of 0 on the credited order's invoice gives nFaktBetalt, while 150 gives
                    ' nFakturert.
                    If mod_Main.Fakt.RestBel(TSkjema.Fields("FaktID").Value) = 0 Then
                        Call SettNotaStatus(TSkjema.Fields("ID").Value, Ordrestatus.nFaktBetalt)
                    Else
                        Call SettNotaStatus(TSkjema.Fields("ID").Value, Ordrestatus.nFakturert)
                    End If
                End If
            End If
            ' These deletes run whenever the journal line was found, even if the TSkjema row was
            ' not.
            LabCon.Execute("Delete From TSkjema Where ID=" & TSkjemaID)
            LabCon.Execute(("Delete From Faktura Where ID=" & FaktID))
            LabCon.Execute(("Delete From Journal Where Tskjemaid=" & TSkjemaID))
            LabCon.Execute(("Delete From TJournal Where Skjemaid=" & TSkjemaID))
            LabCon.Execute(("Delete From Timebok Where Tskjemaid=" & TSkjemaID))
            LabCon.Execute(("Delete From JournalMatr Where Tskjemaid=" & TSkjemaID))
        Else
            RevKreditnota = 0
        End If
        Fakt.Close()
    End Function
    ''' <summary>
    ''' Undoes a payment line JrID against invoice FaktID by adding the line's Hon with its sign
    ''' flipped. For example, a line with Hon -500 on an invoice with RestBel 0 gives RestBel 500,
    ''' and Betalt is then cleared. The ElseIf is reached only when the new RestBel is zero or
    ''' negative, so BetDato and BankDato are cleared only when that value also equals Hon.
    ''' </summary>
    Public Function RevInnbet(ByVal JrID As Integer, ByVal FaktID As Integer) As Boolean
        Dim Fakt As New ADODB.Recordset
        Dim Jr As New ADODB.Recordset
        RevInnbet = False
        Jr.Open("Select * From Journal Where ID=" & JrID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Jr.EOF Then
            Fakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Fakt.EOF Then
                Fakt.Fields("RestBel").Value = Fakt.Fields("RestBel").Value + (Jr.Fields("Hon").Value * -1)
                If Fakt.Fields("RestBel").Value > 0 Then
                    Fakt.Fields("Betalt").Value = 0
                ElseIf Fakt.Fields("RestBel").Value = Fakt.Fields("Hon").Value Then
                    Fakt.Fields("BetDato").Value = DBNull.Value
                    Fakt.Fields("BankDato").Value = DBNull.Value
                End If
                Fakt.Update()
                RevInnbet = True
            Else
                RevInnbet = False
            End If
        Else
            RevInnbet = False
        End If
        ' Fakt is opened only when the journal line exists, so it is closed only if it is open.
        If Fakt.State <> ADODB.ObjectStateEnum.adStateClosed Then Fakt.Close()
        Jr.Close()
    End Function
    ''' <summary>
    ''' Acts only when receipt KvittID has at least one line with code oKodeKontant or oKodeKort.
    ''' Every other line on that receipt then gets KvittID 0 and Fakturert 0, while the cash and
    ''' card lines themselves are left as they are. Errors show a message box and return False.
    ''' </summary>
    Public Function RevKvittering(ByVal KvittID As Integer) As Boolean
        Dim Kvitt As New ADODB.Recordset
        Dim Jr As New ADODB.Recordset

        On Error GoTo Whoops
        RevKvittering = False
        If Kvitt.State Then Kvitt.Close()
        Kvitt.Open("Select * From Journal Where (Kode=" & oKodeKontant & " Or Kode=" & oKodeKort & ") And KvittID=" & KvittID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Kvitt.EOF Then
            Jr.Open("Select * From Journal Where KvittID=" & KvittID & " And Kode<>" & oKodeKontant & " And Kode<>" & oKodeKort, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not Jr.EOF
                Jr.Fields("KvittID").Value = 0
                Jr.Fields("Fakturert").Value = 0
                Jr.Update()
                Jr.MoveNext()
            Loop
            RevKvittering = True
        Else
            RevKvittering = False
        End If
        Kvitt.Close()
        Jr.Close()
        Exit Function
Whoops:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

        On Error Resume Next
        RevKvittering = False
    End Function
    ''' <summary>
    ''' Builds one Faktura row and one summary journal line from the order's unbilled journal lines.
    ''' The order's current StatusID picks the kind. With nKlarTilFakturering it makes an invoice
    ''' numbered by NesteFakt, with a due date and RestBel. With nKreditNota it makes a credit note
    ''' numbered by NesteKred, with Kredit True. Afterwards all of the order's journal lines are
    ''' marked invoiced, the status is advanced and the result is printed.
    ''' </summary>
    Public Sub LagKreditnota(ByVal _OrdreID As Long)
        Dim Sum As Double
        Dim i As Short
        Dim nFakID As Long
        Dim FaktID As Long
        On Error GoTo Whoops

        ' This separate client-cursor connection is used only for the Faktura recordset that
        ' receives the new row; the other recordsets use LabCon.
        Dim cnLocal As New ADODB.Connection
        cnLocal.ConnectionString = ConStr
        cnLocal.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cnLocal.Open()


        i = 0
        ' When _OrdreID is 0 or less, nothing is built, FaktID stays 0, and that 0 is still passed
        ' to PrintFaktura.
        If _OrdreID > 0 Then
            Dim Fakt, Ordre As ADODB.Recordset
            Dim Jr As ADODB.Recordset
            Dim OrdreJournalHon, KreditJournalHon, NormalJournalHon, SumKreditnota, SumRabatt As Double
            Dim AktuellStatus As Ordrestatus
            SumKreditnota = 0
            KreditJournalHon = 0
            SumRabatt = 0
            NormalJournalHon = 0
            Dim KID As Long
            Dim KredittDager As Integer
            Dim RabattProsent As Single
            KID = Kunde.KundeIDAvTSkjemaID(_OrdreID)
            Fakt = New ADODB.Recordset
            ' Sums Hon over the order's oKodeVare lines, with a null sum becoming 0.
            ' FinnKundeRabatt uses this total to pick the discount percentage.
            Fakt.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & _OrdreID & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Fakt.EOF Then
                OrdreJournalHon = IIf(IsDBNull(Fakt.Fields("SumOfHon").Value), 0, Fakt.Fields("SumOfHon").Value)
            Else
                OrdreJournalHon = 0
            End If
            Fakt = New ADODB.Recordset
            ' This recordset is opened only so that the new row can be appended with AddNew.
            Fakt.Open("Select * From Faktura Where Slettet=0", cnLocal, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Ordre = New ADODB.Recordset
            Ordre.Open("Select ID,StatusID From TSkjema Where ID=" & _OrdreID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' If the order row is missing, AktuellStatus keeps its default value, so neither
            ' numbering branch below runs and the number stays 0.
            If Not Ordre.EOF Then AktuellStatus = Ordre.Fields("StatusID").Value
            KredittDager = Kunde.KredittDager(KID)
            RabattProsent = FinnKundeRabatt(KID, OrdreJournalHon)
            Ordre = New ADODB.Recordset
            ' Takes lines that are not yet invoiced, not deleted and not of status 'O', oldest
            ' first.
            Ordre.Open("Select * From Journal Where TSkjemaID=" & _OrdreID & " And Fakturert=0 And Slettet=0 And Status<>'O' Order By Dato", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            If Not Ordre.EOF Then
                Do While Not Ordre.EOF
                    ' Lines with nonzero Mva add to SumKreditnota, which gets VAT later; the other
                    ' lines add to KreditJournalHon. With a discount, each Hon is cut by
                    ' RabattProsent percent and the cut is added to SumRabatt. For example, Hon
                    ' 200 at 10 percent adds 180 and adds 20 to SumRabatt.
                    If RabattProsent > 0 Then
                        If BNum(Ordre.Fields("Hon").Value) <> 0 Then
                            If Ordre.Fields("Mva").Value <> 0 Then
                                SumKreditnota = SumKreditnota + BNum(Ordre.Fields("Hon").Value) - ((BNum(Ordre.Fields("Hon").Value) / 100) * RabattProsent)
                                SumRabatt = SumRabatt + ((BNum(Ordre.Fields("Hon").Value) / 100) * RabattProsent)
                            Else
                                KreditJournalHon = KreditJournalHon + BNum(Ordre.Fields("Hon").Value) - ((BNum(Ordre.Fields("Hon").Value) / 100) * RabattProsent)
                                SumRabatt = SumRabatt + ((BNum(Ordre.Fields("Hon").Value) / 100) * RabattProsent)
                            End If
                        End If
                    Else
                        If BNum(Ordre.Fields("Hon").Value) <> 0 Then
                            If Ordre.Fields("Mva").Value <> 0 Then
                                SumKreditnota = SumKreditnota + BNum(Ordre.Fields("Hon").Value)
                            Else
                                KreditJournalHon = KreditJournalHon + BNum(Ordre.Fields("Hon").Value)
                            End If
                        End If
                        ' Without a discount, SumRabatt stays 0, so no discount line is written.
                        SumRabatt = 0
                    End If
                    Ordre.MoveNext()
                Loop
            End If
            ' VAT applies to the Mva part only. With KreditJournalHon 200, SumKreditnota 1000 and
            ' MvaSats 25, the total is 200 + 1000 + 250 = 1450.
            SumKreditnota = KreditJournalHon + SumKreditnota + ((SumKreditnota / 100) * Firm.MvaSats)
            ' A zero total writes nothing and leaves FaktID at 0.
            If SumKreditnota <> 0 Then
                Jr = New ADODB.Recordset
                ' ID=0 yields an empty recordset, used only to append new journal lines.
                Jr.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Fakt.AddNew()
                ' Any status other than these two leaves nFakID at 0.
                If AktuellStatus = Ordrestatus.nKlarTilFakturering Then
                    nFakID = NesteFakt()
                ElseIf AktuellStatus = Ordrestatus.nKreditNota Then
                    nFakID = NesteKred()
                End If

                ' The discount line carries the negative SumRabatt as Hon and code oKodeRab, and
                ' it is saved before the summary line. With SumRabatt 20, the text reads "Rabatt
                ' Kr -20.00" in the current locale's format.
                If RabattProsent > 0 AndAlso SumRabatt > 0 Then
                    Jr.AddNew()
                    Jr.Fields("WID").Value = Wkr.ID
                    Jr.Fields("Fakturert").Value = True
                    Jr.Fields("Status").Value = "F"
                    Jr.Fields("Dato").Value = dFormat(Now)
                    Jr.Fields("Ant").Value = 1
                    Jr.Fields("Pris").Value = 0
                    Jr.Fields("TSkjemaID").Value = _OrdreID
                    Jr.Fields("Hon").Value = SumRabatt * -1
                    Jr.Fields("KID").Value = KID
                    Jr.Fields("Kode").Value = oKodeRab
                    Jr.Fields("JobbNr").Value = Skjema.NoAvID(_OrdreID)
                    Jr.Fields("Tekst").Value = "Rabatt Kr " & VB6.Format(SumRabatt * -1, "Fixed")
                    Jr.Update()
                End If

                Fakt.Fields("Nr").Value = nFakID
                'Nytt kode 090999
                Jr.AddNew()
                Jr.Fields("WID").Value = Wkr.ID
                Jr.Fields("Fakturert").Value = True
                Jr.Fields("Status").Value = "F"
                Jr.Fields("Dato").Value = dFormat(Now)
                Jr.Fields("Ant").Value = 1
                Jr.Fields("Pris").Value = 0
                Jr.Fields("Hon").Value = SumKreditnota
                Jr.Fields("Pris").Value = SumKreditnota
                Jr.Fields("KID").Value = KID

                Fakt.Fields("KID").Value = KID
                Fakt.Fields("Nr2").Value = 0
                Fakt.Fields("Dato").Value = dFormat(Now)
                Fakt.Fields("Hon").Value = SumKreditnota
                ' Only the invoice branch sets Forfall (today plus KredittDager), sets RestBel to
                ' the full total, and sets Ocr when Firm.UseOcr is on. Every other status falls to
                ' the credit-note branch.
                If AktuellStatus = Ordrestatus.nKlarTilFakturering Then
                    Jr.Fields("Kode").Value = oKodeFaktura
                    Jr.Fields("Tekst").Value = "Spesifisert Faktura nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(SumKreditnota, "Fixed")
                    Fakt.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, KredittDager, Now))
                    Fakt.Fields("RestBel").Value = SumKreditnota
                    If Firm.UseOcr Then
                        Fakt.Fields("Ocr").Value = MakeNCheckOCR(SumKreditnota)
                    End If
                Else
                    Jr.Fields("Kode").Value = oKodeKreditnota
                    Jr.Fields("Tekst").Value = "Spesifisert Kreditnota nr. " & Fakt.Fields("Nr").Value & " Kr " & VB6.Format(SumKreditnota, "Fixed")
                    Fakt.Fields("Hon").Value = SumKreditnota
                    Fakt.Fields("Kredit").Value = True
                End If
                ' The Faktura row must be saved first so that its ID exists before it is written
                ' into the summary line and into every journal line of the order.
                Fakt.Update()
                FaktID = Fakt.Fields("ID").Value
                Jr.Fields("FaktID").Value = Fakt.Fields("ID").Value
                Jr.Update()
                i = i + 1
                'Sett Journalen til fakturert
                FaktID = Fakt.Fields("ID").Value
                Ordre = New ADODB.Recordset
                ' This query has no Fakturert, Slettet or Status filter. Every journal line of the
                ' order therefore gets Fakturert True and the new FaktID, including the discount
                ' and summary lines and any lines left out of the sum.
                Ordre.Open("Select * From Journal Where TSkjemaID=" & _OrdreID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                Do While Not Ordre.EOF
                    Ordre.Fields("Fakturert").Value = True
                    Ordre.Fields("FaktID").Value = Fakt.Fields("ID").Value
                    Ordre.Update()
                    Ordre.MoveNext()
                Loop
                Fakt.Close()
                Ordre.Close()
                ' Moves nKlarTilFakturering to nFakturert and nKreditNota to nKreditert.
                If AktuellStatus = Ordrestatus.nKlarTilFakturering Then
                    Call SettNotaStatus(_OrdreID, Ordrestatus.nFakturert)
                ElseIf AktuellStatus = Ordrestatus.nKreditNota Then
                    Call SettNotaStatus(_OrdreID, Ordrestatus.nKreditert)
                End If
            End If
        End If
        Call PrintFaktura(FaktID, False, False, True, False)
        ' The Notaoversikt refresh flag is set only while that form is loaded.
        If CheckIfIsLoaded("Notaoversikt", False) Then
            bUpdateNotaoversikt = True
        End If
        cnLocal.Close()
        Exit Sub
' Rows already written before an error stay written; the error is only shown.
Whoops:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub
    ''' <summary>
    ''' Same steps as the Integer overload of RevInnbet, taking Long IDs and releasing both
    ''' recordsets afterwards.
    ''' </summary>
    Public Function RevInnbet(ByVal JrID As Long, ByVal FaktID As Long) As Boolean

        Dim RsFakt, RsJr As ADODB.Recordset
        RsFakt = New ADODB.Recordset
        RsJr = New ADODB.Recordset
        RsJr.Open("Select * From Journal Where ID=" & JrID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If Not RsJr.EOF Then
            RsFakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RsFakt.EOF Then
                RsFakt.Fields("RestBel").Value = RsFakt.Fields("RestBel").Value + (RsJr.Fields("Hon").Value * -1)
                If RsFakt.Fields("RestBel").Value > 0 Then
                    RsFakt.Fields("Betalt").Value = 0
                ElseIf RsFakt.Fields("RestBel").Value = RsFakt.Fields("Hon").Value Then
                    RsFakt.Fields("BetDato").Value = DBNull.Value
                    RsFakt.Fields("BankDato").Value = DBNull.Value
                End If
                RsFakt.Update()
                RevInnbet = True
            Else
                RevInnbet = False
            End If
        Else
            RevInnbet = False
        End If
        If RsFakt.State <> ADODB.ObjectStateEnum.adStateClosed Then RsFakt.Close()
        RsFakt = Nothing

        RsJr.Close()
        RsJr = Nothing

    End Function
    ''' <summary>
    ''' Long overload of RestBel. It returns the RestBel field, or 0 when the invoice is missing,
    ''' and then releases the recordset.
    ''' </summary>
    Public Function RestBel(ByVal FaktID As Long) As Double
        Dim Fakt As ADODB.Recordset
        Fakt = New ADODB.Recordset
        RestBel = 0
        Fakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            RestBel = Fakt.Fields("RestBel").Value
        Else
            RestBel = 0
        End If
        Fakt.Close()
        Fakt = Nothing
    End Function
    ''' <summary>
    ''' Returns the Nr field of the Faktura row with this ID, or 0 when there is no such row.
    ''' </summary>
    Public Function NrAvID(ByVal FaktID As Long) As Long
        Dim Fakt As ADODB.Recordset
        NrAvID = 0
        Fakt = New ADODB.Recordset
        Fakt.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Fakt.EOF Then
            NrAvID = Fakt.Fields("Nr").Value
        Else
            NrAvID = 0
        End If
        Fakt.Close()
        Fakt = Nothing
    End Function
    ''' <summary>
    ''' Returns True when any journal line with code oKodeTap points at this invoice.
    ''' </summary>
    Public Function FaktIsTap(ByVal FaktID As Long) As Boolean
        Dim RS As New ADODB.Recordset
        RS.Open("Select * From Journal Where FaktID=" & FaktID & " And Kode=" & oKodeTap, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RS.EOF Then
            FaktIsTap = True
        Else
            RS.Close()
            FaktIsTap = False
            Exit Function
        End If
    End Function
End Class
