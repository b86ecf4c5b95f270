''' <summary>
''' Shows balances per customer for a date range in a grid, and prints them. HentData picks either
''' the customer whose ID it is given or every contact. For each one it calls GetIB for the opening
''' balance before the From date and GetBev for the movement from From to Til inclusive, and their
''' sum is the closing balance. The From and Til pickers and the cboKunde choice are read on every
''' HentData call, so they must be set before it runs. Reloads come from the fetch button, a change
''' of customer choice, or a timer that polls the bUpdateSaldo flag.
''' </summary>
Public Class frm_Saldo

    ''' <summary>
    ''' Toolbar keys are matched by their exact text. "Skriv ut" sets the headers and footers, then
    ''' prints the grid through sGridPrint with columns sized to fit the page.
    ''' </summary>
    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Lukk" : Me.Close()
            Case "Skriv ut"
                sGridPrint.DocumentName = "Saldoutskrift"
                sGridPrint.PageHeaderCenter = "Saldoutskrift " & dFormat(cboFra.Value) & " - " & dFormat(cboTil.Value)
                sGridPrint.PageFooterLeft = Firm.Navn
                ' This sets the footer for the first page. sGridPrint_QueryPageSettings rewrites
                ' it before each page, so later pages get their own number.
                sGridPrint.PageFooterRight = "Side " & (sGridPrint.Page + 1)
                sGridPrint.PageFooterCenter = Now()
                sGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
                sGridPrint.Print()
        End Select
    End Sub

    ''' <summary>
    ''' Fills the customer choice list and sets the date range. By default the range is the current
    ''' calendar year. When a customer is chosen (Kunde.ID &gt; 0), the range is replaced by that
    ''' customer's first and last journal dates.
    ''' </summary>
    Private Sub frm_Saldo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sGrid.Dock = DockStyle.Fill
        SetCbo()
        ' The date is built as day.month.year text and parsed by CDate, so the result depends on
        ' the current culture's date order.
        cboFra.Value = CDate("01.01." & CStr(Year(Today)))
        cboTil.Value = CDate("31.12." & CStr(Year(Today)))

        If Kunde.ID > 0 Then
            cboFra.Value = Jr.MinJournalDato(Kunde.ID)
            cboTil.Value = Jr.MaxJournalDato(Kunde.ID)
        End If

    End Sub
    ''' <summary>
    ''' The second Add argument is the item value that HentData reads as Utvalg: 0 limits the list
    ''' to the current customer, and 1 lists every contact. Selecting index 0 makes single-customer
    ''' mode the default.
    ''' </summary>
    Private Sub SetCbo()
        cboKunde.Items.Clear()
        cboKunde.Items.Add("<Valgt Kunde>", 0)
        cboKunde.Items.Add("<Alle Kunder>", 1)
        cboKunde.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' ID is used only in single-customer mode. An ID of 0 in that mode means no customer is
    ''' chosen, and the grid is emptied.
    ''' </summary>
    Private Sub HentData(ByVal ID As Long)
        Dim sSQL As String = ""
        Dim Utvalg As Integer
        Try
            ' Item value 0 means the selected customer and 1 means all customers. If the lookup
            ' throws, Utvalg stays 0 and the selected-customer mode is used.
            Utvalg = cboKunde.Items(cboKunde.SelectedIndex).Value
        Catch ex As Exception

        End Try

        If Utvalg = 0 And ID = 0 Then
            sGrid.DataSource = ""
            Exit Sub
        End If
        ' The right outer join with GROUP BY returns each contact once, whether or not it has
        ' journal rows, sorted by company name.
        If Utvalg = 1 Then
        sSQL = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma " & _
                        "FROM Journal RIGHT OUTER JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                        "GROUP BY Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma " & _
            "ORDER BY Kontakt.Firma"
        ElseIf Utvalg = 0 Then
            sSQL = "SELECT ID, KundeNr, Firma " & _
                        "FROM Kontakt WHERE (ID = " & ID & ") ORDER BY Firma"
        End If

        ' The table is built by hand because each row's balances come from two separate queries
        ' per contact, not from the contact query itself.
        Dim dt As New DataTable("Saldo")
        Dim c As DataColumn

        c = New DataColumn("ID", GetType(Long))
        dt.Columns.Add(c)

        c = New DataColumn("KundeNr", GetType(Integer))
        dt.Columns.Add(c)

        c = New DataColumn("Navn", GetType(String))
        dt.Columns.Add(c)

        c = New DataColumn("IB", GetType(Double))
        dt.Columns.Add(c)

        c = New DataColumn("Bevegelse", GetType(Double))
        dt.Columns.Add(c)


        c = New DataColumn("UB", GetType(Double))
        dt.Columns.Add(c)

        Dim IB As Double
        Dim B As Double
        Dim rs As New ADODB.Recordset
        Dim dr As DataRow
        '-----Henter ID, KundeNr og Firma fra Kundekartoteket.
        rs.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            Do While rs.EOF = False
                IB = 0.0
                B = 0.0
                Dim UB As Double = 0.0

                ' IB covers entries dated strictly before Fra, and B covers Fra through Til
                ' inclusive, so no entry is counted in both.
                IB = GetIB(rs.Fields("ID").Value, cboFra.Value)
                B = GetBev(rs.Fields("ID").Value, cboFra.Value, cboTil.Value)
                ' UB is derived, not queried: IB 1500 and B -400 give UB 1100. A contact whose
                ' three values are all zero is left out, so in all-customer mode contacts with no
                ' matching entries do not appear.
                UB = IB + B
                '-----Sjekker om det i det hele tatt er noe å sette på skjermen
                If (IB <> 0.0) Or (B <> 0.0) Or (UB <> 0.0) Then
                    dr = dt.NewRow
                    dr("ID") = BNum(rs.Fields("ID").Value)                              '0
                    ' The key "Kundenr" differs in case from the column "KundeNr". DataRow name
                    ' lookup falls back to a case-insensitive match, so this still fills that
                    ' column.
                    dr("Kundenr") = BNum(rs.Fields("KundeNr").Value)                    '1
                    dr("Navn") = BStr(rs.Fields("Firma").Value)                         '2
                    dr("IB") = IB                                                       '3
                    dr("Bevegelse") = B                                                 '4
                    dr("UB") = UB                                                       '5
                    dt.Rows.Add(dr)
                End If
                rs.MoveNext()
            Loop
            ' If every contact is filtered out, the grid still gets the empty table with its
            ' headers. A contact query with no rows clears the data source instead.
            sGrid.DataSource = dt
        Else
            sGrid.DataSource = ""
        End If
        rs.Close()
    End Sub
    ''' <summary>
    ''' Sums Hon over this customer's non-deleted journal rows that are dated strictly before Fra
    ''' and have codes 1010 to 1040 or 3100 to 3120.
    ''' </summary>
    Private Function GetIB(ByVal KID As Long, ByVal Fra As Date) As Double
        Dim IB As Double = 0.0
        Dim sSQL As String
        Dim rs As New ADODB.Recordset
        '---------------------------------------------------------------------
        '2007-03-24
        '-----Banken betaler ut pengene første måneden
        '-----i neste periode (ca. 1 måned).
        '------------------------------------------------------------------
        sSQL = "SELECT SUM(Journal.Hon) AS Hon, NULL AS Restbel " & _
                    "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                        "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN (1010, 1015, 1020, " & _
                            "1030, 1040, 3100, 3110, 3120)) AND (Journal.Dato < " & sqlDato(Fra) & ")"
        ' The second part of the union returns NULL for Hon. Because the loop below adds only Hon,
        ' that part contributes nothing to IB.
        sSQL = sSQL & " UNION " & _
                    "SELECT NULL AS Hon, SUM(Faktura.RestBel) AS Restbel " & _
                    "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                        "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN (3100, 3110, 3120)) " & _
                        "AND (Journal.Dato < " & sqlDato(Fra) & ")"

        rs.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            Do While rs.EOF = False
                ' SUM over no rows yields NULL, which IsDBNull turns into 0. A customer with no
                ' earlier entries therefore gets an opening balance of 0.
                IB = IB + IIf(IsDBNull(rs.Fields("Hon").Value), 0, rs.Fields("Hon").Value)
                rs.MoveNext()
            Loop
        Else

            IB = 0.0

        End If
        rs.Close()
        GetIB = IB
    End Function
    ''' <summary>
    ''' Returns the sum of Hon over the customer's non-deleted journal rows dated from Fra to Til
    ''' inclusive, with allocation codes 1010 to 1040 or refund codes 3100 to 3120.
    ''' </summary>
    Private Function GetBev(ByVal KID As Long, ByVal Fra As Date, ByVal Til As Date) As Double
        Dim BEV As Double = 0.0
        Dim sSQL As String
        Dim rs As New ADODB.Recordset

        '#########################################################################################################
        '2006.01.28
        '#########################################################################################################
        '-----Henter alle ordinære poster som er passert i perioden (unntatt bevilgningsendringer.)
        '     method: SELECT 2
        '     Juster sum bevilget for periode
        '         (++)    1010, 1015, 1020, 1030 + 1040, (bevilgning, bi.,  regulering, allokert til dette tilskuddsbrevet, i tidligere tilskudd.
        '         (--)    3100, 3110, 3120, (refusjon, bankavstemming, refusjonskrav sendt direkte).
        '-----To mangler er nå funnet og utbedret i SELECT 2
        '     a. Bevilget beløp er endret i restbeløp er null. Det skal ikke inngå i
        '        bevegelsen.
        '     b. Det sendes ikke tilskupskrav for beløp som er hektet av med tidligere krav. Det
        '        beløpet skal være krysset av for innbetaling i tilskuddsbrevet, men skal ikke være
        '        med i saldoberegningen.
        '------------------------------------------------------------------------------------------------
        sSQL = "SELECT Journal.ID, Faktura.Nr, Journal.Kode, Journal.Dato, Journal.Tekst, Journal.Hon, " & _
                    "Faktura.RestBel, Faktura.BetDato, Faktura.BankDato " & _
                        "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                            "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN (3100, 3110, 3120)) " & _
                                "AND (Journal.Dato BETWEEN " & sqlDato(Fra) & " And " & sqlDato(Til) & ")"
        sSQL = sSQL & " UNION " & _
                    "SELECT Journal.ID, Faktura.Nr, Journal.Kode, Journal.Dato, Journal.Tekst, Journal.Hon, " & _
                        "NULL AS RestBel, Faktura.BetDato, Faktura.BankDato " & _
                            "FROM Journal LEFT OUTER JOIN Faktura ON Journal.FaktID = Faktura.ID " & _
                                "WHERE (Journal.Slettet = 0) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN (1010, 1015, 1020, " & _
                                    "1030, 1040)) AND (Journal.Dato BETWEEN " & sqlDato(Fra) & " And " & sqlDato(Til) & ")"

        '-----Henter alle slettede poster
        '     method: SELECT 3
        sSQL = sSQL & " UNION " & _
                    "SELECT Journal.ID, NULL AS Nr, Journal.Kode, Journal.Dato, Journal.Tekst, NULL AS Hon, NULL AS RestBel, " & _
                        "NULL AS BetDato, NULL AS BankDato " & _
                            "FROM Journal WHERE (Journal.Slettet = 1) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN " & _
                                "(1030, 100000)) AND (Journal.Dato BETWEEN " & sqlDato(Fra) & " And " & sqlDato(Til) & ")"

        '-----Henter alle ordinære poster som er passert i perioden (unntatt bevilgningsendringer.)
        '     method: SELECT 4
        sSQL = sSQL & " UNION " & _
                    "SELECT Journal.ID, NULL AS Nr, Journal.Kode, Journal.Dato, Journal.Tekst, NULL AS Hon, NULL AS RestBel, " & _
                        "NULL AS BetDato, NULL AS BankDato " & _
                            "FROM Journal WHERE (Journal.Slettet = 0) AND (Journal.KID = " & KID & ") AND (Journal.Kode IN " & _
                                "(100000)) AND (Journal.Dato BETWEEN " & sqlDato(Fra) & " And " & sqlDato(Til) & ")"

        '-----Ordner etter ID slik at slettede kommer først.'
        '     Dette er nødvendig for at bevilgninger rettet opp skal komme i riktig rekkefølge
        sSQL = sSQL & " ORDER BY Journal.ID DESC, Journal.Dato DESC"

        ' Only Hon is added up. The third and fourth union parts carry NULL Hon and add 0. UNION
        ' without ALL drops exact duplicate rows, but each row includes its Journal.ID.
        rs.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' With no rows the loop is skipped and 0 is returned.
        Do While rs.EOF = False
            ' A NULL Hon arrives as DBNull, for which IsNumeric returns False, so it counts as 0.
            BEV = BEV + IIf(IsNumeric(rs.Fields("Hon").Value), rs.Fields("Hon").Value, 0)
            rs.MoveNext()
        Loop
        rs.Close()
        GetBev = BEV
    End Function

    ''' <summary>
    ''' Reloads with the current date pickers whenever the customer choice changes.
    ''' </summary>
    Private Sub cboKunde_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKunde.SelectedIndexChanged
        HentData(Kunde.ID)
    End Sub
    Private Sub cmdHent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHent.Click
        HentData(Kunde.ID)
    End Sub
    ''' <summary>
    ''' Polls the bUpdateSaldo flag and clears it before reloading, so each time the flag is set
    ''' causes one reload. As on Load, the date range is reset to the customer's journal span first.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If bUpdateSaldo Then
            bUpdateSaldo = False
            If Kunde.ID > 0 Then
                cboFra.Value = Jr.MinJournalDato(Kunde.ID)
                cboTil.Value = Jr.MaxJournalDato(Kunde.ID)
            End If

            HentData(Kunde.ID)

        End If

    End Sub

    Private Sub sGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles sGridPrint.QueryPageSettings
        ' In VB, + binds tighter than &, so Page + 1 is computed first. On Page 0 the footer reads
        ' "Side 1".
        sGridPrint.PageFooterRight = "Side " & sGridPrint.Page + 1
    End Sub
End Class
