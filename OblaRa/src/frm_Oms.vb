' Builds a turnover summary for a chosen date range. HentData queries journal lines joined to
' invoice, contact and time-sheet data. It walks the ordered result once, adds each line's amount
' to category totals chosen by its Kode, and writes one grid row per date or per customer each
' time the group changes. The option buttons set both the SQL ordering and the grouping key, so
' the two must agree. The bank-date checkbox can only be set in the date view, and it moves code
' 1030 lines to their invoice bank date. Utskrift prints whatever the grid shows, and
' double-clicking a customer row opens frm_KontoUtskrift for that row's KID.
Option Compare Text

Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm_Oms
    Inherits System.Windows.Forms.Form

    Private Enum tdbColType
        tdbString = 1
        tdbFloat = 2
        tdbDate = 3
        tdbDouble = 4
        tdbLong = 5
    End Enum

    ''' <summary>
    ''' Rebuilds the whole table on each call; every total is a local, so nothing carries over from
    ''' an earlier fetch.
    ''' </summary>
    Private Sub HentData()

        Dim oRs As New ADODB.Recordset
        Dim oTable As Data.DataTable
        Dim oColumn As Data.DataColumn
        Dim oRow As Data.DataRow

        Dim iFodtAr As Integer = 0
        Dim sDato As Date
        Dim sFirma As String = ""
        Dim lKID As Long
        Dim lID As Long

        Dim sSql As String
        Dim bLoop As Boolean

        ' dTot_ values hold the sums for the current group and are zeroed each time a group is
        ' flushed.
        Dim dTot_FaktMva As Double
        Dim dTot_Kreditert As Double
        Dim dTot_FaktFri As Double
        Dim dTot_RabMva As Double
        Dim dTot_RabFri As Double
        Dim dTot_Ute As Double
        Dim dTot_Bank As Double
        Dim dTot_Post As Double
        Dim dTot_Finans As Double
        Dim dTot_TapMva As Double
        Dim dTot_TapFri As Double
        Dim dTot_Kontant As Double
        Dim dTot_Mva15 As Double
        Dim dTot_Mveie As Double
        Dim dTot_KjopSalgNett As Double
        Dim lStatus As Long

        ' dAlle_ values add up the flushed group sums across the whole run.
        Dim dAlle_FaktMva As Double
        Dim dAlle_Kreditert As Double
        Dim dAlle_FaktFri As Double
        Dim dAlle_RabMva As Double
        Dim dAlle_RabFri As Double
        Dim dAlle_Ute As Double
        Dim dAlle_Bank As Double
        Dim dAlle_Post As Double
        Dim dAlle_Finans As Double
        Dim dAlle_TapMva As Double
        Dim dAlle_TapFri As Double
        Dim dAlle_Kontant As Double

        Dim dRestBel As Double
        Dim dSum As Double

        Dim bJaNei As Boolean
        Dim sOrderBy As String = ""

        lStatus = 0

        ' A reversed range is rejected before any query runs; equal dates are allowed and give a
        ' single-day report.
        If cboFra.Value > cboTil.Value Then
            MsgBox("Fra-dato kan ikke være større enn Til-dato.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' The ordering must match the grouping key used in the loop below. Rows of one date, or of
        ' one Firma and KID pair, have to be adjacent, or the same key would produce several grid
        ' rows.
        If optVis0.Checked Then
            sOrderBy = " ORDER BY Journal.Dato"
        ElseIf optVis1.Checked Then
            sOrderBy = " ORDER BY Kontakt.Firma, Journal.KID"
        End If

        ' With bank dates, the third SELECT takes code 1030 lines by Faktura.BankDato instead of
        ' Journal.Dato and reports that bank date as Dato, while the first two parts leave 1030
        ' out. Because that part filters on a Faktura column, a 1030 line with no linked invoice
        ' or no bank date drops out of the report.
        If chkBankDato.Checked Then

            sSql = "SELECT Journal.ID, Journal.LinkID, Journal.KID, Journal.Dato, Journal.Kode, " & _
                    "Journal.CodeX, Journal.Fakturert, Journal.Status, Kontakt.KundeNr, Kontakt.Firma, " & _
                    "Faktura.RestBel, Faktura.Hon AS fHon, Faktura.BankDato, Journal.Hon, Journal.Pris, " & _
                    "TSkjema.StatusID,Journal.Hon+Journal.Mvabel as LinjeSum, Journal.Mva, " & _
                    "Journal.FaktID, Faktura.Kredit " & _
                    "FROM (Journal LEFT JOIN Faktura ON Journal.FaktID = Faktura.ID) " & _
                    "LEFT JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                    "LEFT JOIN TSkjema ON Journal.TSkjemaID = Tskjema.ID " & _
                    "WHERE Journal.Slettet = 0 AND " & _
                    "Journal.Kode NOT IN (1010, 1015, 1020, 1030, 1040, 1041, 1060, 1070, 2500) AND " & _
                    "Journal.Dato BETWEEN " & sqlDato(dFormat(cboFra.Value)) & " And " & sqlDato(dFormat(cboTil.Value)) & _
                    " AND (Journal.Hon <> 0 OR Journal.Kode = 3100 OR Journal.Kode = 3120)" & _
                    "UNION " & _
                    "SELECT Journal.ID, Journal.LinkID, Journal.KID, Journal.Dato, Journal.Kode, " & _
                    "Journal.CodeX, Journal.Fakturert, Journal.Status, Kontakt.KundeNr, Kontakt.Firma, " & _
                    "Faktura.RestBel, Faktura.Hon AS fHon, Faktura.BankDato, Journal.Hon, Journal.Pris, " & _
                    "TSkjema.StatusID,Journal.Hon+Journal.Mvabel as LinjeSum, Journal.Mva, " & _
                    "Journal.FaktID, Faktura.Kredit " & _
                    "FROM (Journal LEFT JOIN Faktura ON Journal.FaktID = Faktura.ID) " & _
                    "LEFT JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                    "LEFT JOIN TSkjema ON Journal.TSkjemaID = Tskjema.ID " & _
                    "WHERE Journal.Slettet = 0 AND " & _
                    "Journal.Kode IN (1010, 1015, 1020, 1040, 1041, 1060, 1070, 2500) AND " & _
                    "Journal.Dato BETWEEN " & sqlDato(dFormat(cboFra.Value)) & " And " & sqlDato(dFormat(cboTil.Value)) & _
                    " AND (Journal.Hon <> 0 OR Journal.Kode = 3100 OR Journal.Kode = 3120)" & _
                    "UNION " & _
                    "SELECT Journal.ID, Journal.LinkID, Journal.KID, Faktura.BankDato AS Dato, " & _
                    "Journal.Kode, Journal.CodeX, " & _
                    "Journal.Fakturert, Journal.Status, Kontakt.KundeNr, Kontakt.Firma, " & _
                    "Faktura.RestBel, Faktura.Hon AS fHon, NULL AS BankDato, Journal.Hon, Journal.Pris, " & _
                    "TSkjema.StatusID,Journal.Hon+Journal.Mvabel as LinjeSum, Journal.Mva, " & _
                    "Journal.FaktID, Faktura.Kredit " & _
                    "FROM (Journal LEFT JOIN Faktura ON Journal.FaktID = Faktura.ID) " & _
                    "LEFT JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                    "LEFT JOIN TSkjema ON Journal.TSkjemaID = Tskjema.ID " & _
                    "WHERE Journal.Slettet = 0 AND " & _
                    "Journal.Kode IN (1030) AND " & _
                    "Faktura.BankDato BETWEEN " & sqlDato(dFormat(cboFra.Value)) & " And " & sqlDato(dFormat(cboTil.Value)) & _
                    " AND (Journal.Hon <> 0 OR Journal.Kode = 3100 OR Journal.Kode = 3120)" & sOrderBy

        Else
            ' Without bank dates, the two SELECTs use complementary Kode lists over the same
            ' journal dates, so together they take non-deleted lines of any Kode whose Hon is
            ' non-zero or whose Kode is 3100 or 3120. UNION also drops rows that are exact
            ' duplicates.
            sSql = "SELECT Journal.ID, Journal.LinkID, Journal.KID, Journal.Dato, Journal.Kode, " & _
                    "Journal.CodeX, Journal.Fakturert, Journal.Status, Kontakt.KundeNr, Kontakt.Firma, " & _
                    "Faktura.RestBel, Faktura.Hon AS fHon, Faktura.BankDato, Journal.Hon, Journal.Pris, " & _
                    "TSkjema.StatusID,Journal.Hon+Journal.Mvabel as LinjeSum, Journal.Mva, " & _
                    "Journal.FaktID, Faktura.Kredit " & _
                    "FROM (Journal LEFT JOIN Faktura ON Journal.FaktID = Faktura.ID) " & _
                    "LEFT JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                    "LEFT JOIN TSkjema ON Journal.TSkjemaID = Tskjema.ID " & _
                    "WHERE Journal.Slettet = 0 AND " & _
                    "Journal.Kode NOT IN (1010, 1015, 1020, 1030, 1040, 1041, 1060, 1070, 2500) AND " & _
                    "Journal.Dato BETWEEN " & sqlDato(dFormat(cboFra.Value)) & " And " & sqlDato(dFormat(cboTil.Value)) & _
                    " AND (Journal.Hon <> 0 OR Journal.Kode = 3100 OR Journal.Kode = 3120)" & _
                    "UNION " & _
                    "SELECT Journal.ID, Journal.LinkID, Journal.KID, Journal.Dato, Journal.Kode, " & _
                    "Journal.CodeX, Journal.Fakturert, Journal.Status, Kontakt.KundeNr, Kontakt.Firma, " & _
                    "Faktura.RestBel, Faktura.Hon AS fHon, Faktura.BankDato, Journal.Hon, Journal.Pris, " & _
                    "TSkjema.StatusID,Journal.Hon+Journal.Mvabel as LinjeSum, Journal.Mva, " & _
                    "Journal.FaktID, Faktura.Kredit " & _
                    "FROM (Journal LEFT JOIN Faktura ON Journal.FaktID = Faktura.ID) " & _
                    "LEFT JOIN Kontakt ON Journal.KID = Kontakt.ID " & _
                    "LEFT JOIN TSkjema ON Journal.TSkjemaID = Tskjema.ID " & _
                    "WHERE Journal.Slettet = 0 AND " & _
                    "Journal.Kode IN (1010, 1015, 1020, 1030, 1040, 1041, 1060, 1070, 2500) AND " & _
                    "Journal.Dato BETWEEN " & sqlDato(dFormat(cboFra.Value)) & " And " & sqlDato(dFormat(cboTil.Value)) & _
                    " AND (Journal.Hon <> 0 OR Journal.Kode = 3100 OR Journal.Kode = 3120)" & sOrderBy
        End If

        ' Oppretter en ny Oms tabell
        oTable = New Data.DataTable("Oms")

        ' Legger til kolonnene du skal ha med i GridEX'en
        oColumn = New Data.DataColumn("Dato", GetType(Date))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Kunde", GetType(String))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("FaktMva", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("FaktFri", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Kreditert", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("RabMva", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("RabFri", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Ute", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Bank", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Post", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("Finans", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("TapMva", GetType(Double))
        oTable.Columns.Add(oColumn)

        oColumn = New Data.DataColumn("TapFri", GetType(Double))
        oTable.Columns.Add(oColumn)

        ' KID must stay the fourteenth column added, because oGrid_DoubleClick reads it by
        ' position as cell index 13.
        oColumn = New Data.DataColumn("KID", GetType(Long))
        oTable.Columns.Add(oColumn)

        ' Setter at GridEX Data er tom før hent
        oGrid.DataSource = ""

        ' A keyset cursor is needed because the loop calls MovePrevious; a forward-only ADO cursor
        ' cannot move backwards.
        oRs.Open(sSql, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' On an empty result the grid stays cleared and its caption keeps its old text.
        If Not oRs.EOF Then
            ' Single pass with look-ahead: each row is added to the dTot_ sums, then the cursor
            ' moves on to see whether the next row starts a new group. Example in the date view
            ' with dates 1, 1, 2: after the first row the next is still date 1, so nothing is
            ' flushed. After the second row the next is date 2, so the cursor steps back, the date
            ' 1 group is written, and the MoveNext at the bottom returns to the date 2 row.
            Do While Not (oRs.EOF Or bLoop)
                ' For hver rad i resultatet
                If optVis0.Checked Then
                    ' sDato is the group key in the date view; sFirma and lKID together are the
                    ' key in the customer view.
                    sDato = CDate(dFormat(oRs.Fields("Dato").Value))
                ElseIf optVis1.Checked Then
                    sFirma = BStr(oRs.Fields("Firma").Value)
                    lKID = BNum(oRs.Fields("KID").Value)
                End If

                ' A line without a time sheet gets status 0.
                lStatus = IIf(IsDBNull(oRs.Fields("StatusID").Value), 0, oRs.Fields("StatusID").Value)
                If oRs.Fields("Kode").Value = oKodeTSkjema Then
                    Select Case lStatus
                        Case Ordrestatus.nInnmeldt, Ordrestatus.nPaabegynt, Ordrestatus.nKlarTilFakturering
                        Case Ordrestatus.nFakturert
                        Case Ordrestatus.nFaktBetalt
                    End Select

                ElseIf oRs.Fields("Kode").Value = oKodeVare Then


                    ' Item lines count as invoiced only when linked to an invoice whose Kredit is
                    ' 0. Mva decides the column: VAT lines add LinjeSum (Hon plus Mvabel) to
                    ' FaktMva, and VAT-free lines add Hon to FaktFri.
                    If oRs.Fields("FaktID").Value > 0 Then
                        If oRs.Fields("Kredit").Value = 0 Then

                            If oRs.Fields("Mva").Value <> 0 Then
                                dTot_FaktMva += BNum(oRs.Fields("LinjeSum").Value)
                            Else
                                dTot_FaktFri += BNum(oRs.Fields("Hon").Value)
                            End If
                        End If
                    End If

                    ' Loss is checked for every item line, but amounts are added only under the
                    ' same invoice and Kredit conditions as above. A line on a lost invoice is
                    ' therefore counted both in the invoiced totals and in the loss totals.
                    If Fakt.FaktIsTap(oRs.Fields("FaktID").Value) Then

                        If oRs.Fields("FaktID").Value > 0 Then
                            If oRs.Fields("Kredit").Value = 0 Then
                                If oRs.Fields("Mva").Value <> 0 Then
                                    dTot_TapMva += BNum(oRs.Fields("LinjeSum").Value)
                                Else
                                    dTot_TapFri += BNum(oRs.Fields("Hon").Value)
                                End If
                            End If
                        End If

                    End If

                ElseIf oRs.Fields("Kode").Value = oKodeFaktura Then

                    ' Only a positive remainder counts, so a fully paid invoice adds nothing to
                    ' Ute.
                    If BNum(oRs.Fields("RestBel").Value) > 0 Then
                        dTot_Ute += BNum(oRs.Fields("RestBel").Value)
                    End If

                ElseIf oRs.Fields("Kode").Value = oKodeKreditnota Then

                    ' Credit notes are summed from Pris rather than from LinjeSum.
                    dTot_Kreditert += BNum(oRs.Fields("Pris").Value)

                ElseIf oRs.Fields("Kode").Value = oKodeBank And oRs.Fields("CodeX").Value = 0 Then ' ta med kode 1030 for å få med avdragsbeløp

                    ' Bank lines with CodeX 0 count only as payments.
                    dTot_Bank += BNum(oRs.Fields("LinjeSum").Value)

                ElseIf oRs.Fields("Kode").Value = oKodeBank And oRs.Fields("CodeX").Value = 1 Then ' ta med kode 1030 for å få med restbeløp

                    ' With CodeX 1 the same amount is added to both Ute and Bank.
                    dTot_Ute += BNum(oRs.Fields("LinjeSum").Value)

                    dTot_Bank += BNum(oRs.Fields("LinjeSum").Value)

                ElseIf oRs.Fields("Kode").Value = oKodePost Then
                    dTot_Post += BNum(oRs.Fields("LinjeSum").Value)
                ElseIf oRs.Fields("Kode").Value = oKodeTap2 Then
                    ' Tap2 amounts are added with their sign reversed. TapMva is shown negated
                    ' again, so a LinjeSum of 200 sums to -200 and shows as 200.00.
                    dTot_TapMva += -1 * BNum(oRs.Fields("LinjeSum").Value)
                ElseIf oRs.Fields("Kode").Value = oKodeMvaRab Then
                    dTot_RabMva += BNum(oRs.Fields("LinjeSum").Value)
                    ' A rebate with a LinkID is also taken off the invoiced total. Example:
                    ' FaktMva is 1250 and a linked rebate has LinjeSum 125, so RabMva grows by 125
                    ' and FaktMva drops to 1125.
                    If BNum(oRs.Fields("LinkID").Value) > 0 Then
                        dTot_FaktMva += -1 * BNum(oRs.Fields("LinjeSum").Value)
                    End If

                ElseIf oRs.Fields("Kode").Value = oKodeNonMvaRab Then
                    dTot_RabFri += BNum(oRs.Fields("LinjeSum").Value)
                    ' The same rule applies to VAT-free rebates, which are taken off FaktFri.
                    If BNum(oRs.Fields("LinkID").Value) > 0 Then
                        dTot_FaktFri += -1 * BNum(oRs.Fields("LinjeSum").Value)
                    End If

                ElseIf oRs.Fields("Kode").Value = oKodeGebyr Then
                    dTot_Finans += BNum(oRs.Fields("LinjeSum").Value)
                End If

                ' Advance before the group test, which compares the next row's key with the
                ' current one.
                oRs.MoveNext()


                bJaNei = False

                If optVis0.Checked Then
                    ' At the end of the data the cursor steps back so the last row's fields can
                    ' still be read. The final group is then flushed, and bLoop ends the loop.
                    If oRs.EOF Then
                        bLoop = True
                        bJaNei = True
                        oRs.MovePrevious()
                    Else
                        ' A different date on the next row closes the group; stepping back leaves
                        ' the cursor on the group's last row.
                        If Not dFormat(sDato) = dFormat(oRs.Fields("Dato").Value) Then
                            bJaNei = True
                            oRs.MovePrevious()
                        End If
                    End If
                ElseIf optVis1.Checked Then
                    If oRs.EOF Then
                        bLoop = True
                        bJaNei = True
                        oRs.MovePrevious()
                    Else
                        ' A different Firma or a different KID closes the group, so two contacts
                        ' with the same name stay apart. Under Option Compare Text the name
                        ' comparison ignores case.
                        If Not BStr(sFirma) = BStr(oRs.Fields("Firma").Value) Or lKID <> BNum(oRs.Fields("KID").Value) Then
                            bJaNei = True
                            oRs.MovePrevious()
                        End If
                    End If

                End If

                If bJaNei Then

                    ' A group whose totals are all zero gets no row, but its sums are still reset
                    ' below.
                    If dTot_FaktFri <> 0 Or dTot_FaktMva <> 0 Or dTot_Kreditert <> 0 Or dTot_RabFri <> 0 Or dTot_RabMva <> 0 Or dTot_Ute <> 0 Or dTot_Bank <> 0 Or dTot_Post <> 0 Or dTot_Finans <> 0 Or dTot_TapFri <> 0 Or dTot_TapMva <> 0 Then
                        oRow = oTable.NewRow()
                        If optVis0.Checked = True Then
                            oGrid.RootTable.Columns("Kunde").Visible = False
                            oGrid.RootTable.Columns("Dato").Visible = True
                            oRow.Item("Dato") = CStr(sDato)
                            oRow.Item("Kunde") = ""
                            oRow.Item("KID") = 0
                        ElseIf optVis1.Checked = True Then
                            oGrid.RootTable.Columns("Dato").Visible = False
                            oGrid.RootTable.Columns("Kunde").Visible = True
                            ' Customer rows carry no real date. Kunde and KID are read from the
                            ' current record, which the step back has left on the group's last
                            ' row.
                            oRow.Item("Dato") = "00:00:00"
                            oRow.Item("Kunde") = BStr(oRs.Fields("Firma").Value)
                            oRow.Item("KID") = BNum(oRs.Fields("KID").Value)
                        End If

                        ' Each total is passed through the Fixed format before it is stored in its
                        ' Double column.
                        oRow.Item("FaktFri") = BStr(VB6.Format(dTot_FaktFri, "Fixed"))
                        oRow.Item("FaktMva") = BStr(VB6.Format(dTot_FaktMva, "Fixed"))
                        oRow.Item("Kreditert") = BStr(VB6.Format(dTot_Kreditert, "Fixed"))

                        oRow.Item("RabFri") = BStr(VB6.Format(dTot_RabFri, "Fixed"))
                        oRow.Item("RabMva") = BStr(VB6.Format(dTot_RabMva, "Fixed"))

                        oRow.Item("Ute") = BStr(VB6.Format(dTot_Ute, "Fixed"))
                        ' Bank, Post, TapFri and TapMva are shown with their sign reversed
                        ' compared with their sums.
                        oRow.Item("Bank") = BStr(VB6.Format(-1 * dTot_Bank, "Fixed"))
                        oRow.Item("Post") = BStr(VB6.Format(-1 * dTot_Post, "Fixed"))
                        oRow.Item("Finans") = BStr(VB6.Format(dTot_Finans, "Fixed"))
                        oRow.Item("TapFri") = BStr(VB6.Format(-1 * dTot_TapFri, "Fixed"))
                        oRow.Item("TapMva") = BStr(VB6.Format(-1 * dTot_TapMva, "Fixed"))

                        ' Tilleggger raden til tabellen
                        oTable.Rows.Add(oRow)

                    End If

                    dAlle_FaktMva += dTot_FaktMva
                    dAlle_Kreditert += dTot_Kreditert
                    dAlle_Bank += dTot_Bank
                    dAlle_Post += dTot_Post
                    dAlle_Ute += dTot_Ute
                    dAlle_FaktFri += dTot_FaktFri
                    dAlle_Finans += dTot_Finans
                    dAlle_Kontant += dTot_Kontant
                    dAlle_TapFri += dTot_TapFri
                    dAlle_TapMva += dTot_TapMva
                    dAlle_RabFri += dTot_RabFri
                    dAlle_RabMva += dTot_RabMva

                    ' Zeroing here starts the next group from nothing.
                    dTot_FaktMva = 0
                    dTot_Kreditert = 0
                    dTot_KjopSalgNett = 0
                    dTot_Bank = 0
                    dTot_Post = 0
                    dTot_Mveie = 0
                    dTot_Mva15 = 0
                    dTot_Ute = 0
                    dTot_FaktFri = 0
                    dTot_Finans = 0
                    dTot_Kontant = 0
                    dTot_TapFri = 0
                    dTot_TapMva = 0

                    dTot_RabFri = 0
                    dTot_RabMva = 0

                    dSum = 0
                End If


                ' The loop is left only after the final group has been flushed.
                If bLoop Then
                    Exit Do
                End If

                ' After a flush the cursor sits on the previous group's last row, so this move
                ' returns it to the first row of the next group. Without a flush, the earlier
                ' MoveNext has already moved on.
                If bJaNei Then
                    oRs.MoveNext()
                End If

            Loop

            ' The caption shows a single date when both ends of the range are equal, and otherwise
            ' the range.
            If cboFra.Value = cboTil.Value Then
                oGrid.Text = "Omsetning " & dFormat(cboFra.Value)
            ElseIf cboTil.Value > cboFra.Value Then
                oGrid.Text = "Omsetning fra " & dFormat(cboFra.Value) & " til " & dFormat(cboTil.Value)
            End If

            'Setter kilden til GridEx'en til tabellen
            oGrid.DataSource = oTable
        End If
        ' The recordset is closed whether or not any rows were found.
        oRs.Close()
        Exit Sub
ERROR_Renamed:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    ''' <summary>
    ''' Prints the grid as it is shown, in landscape and fitted to the page. The grid caption
    ''' becomes the document name and page header, and Firm.Navn goes in the left footer.
    ''' </summary>
    Private Sub Utskrift()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

        oGridPrint.DocumentName = oGrid.Text
        oGridPrint.PageHeaderCenter = oGrid.Text

        oGridPrint.PageFooterLeft = Firm.Navn
        ' The footer is also reset in oGridPrint_QueryPageSettings, so it follows the Page counter
        ' as printing goes on.
        oGridPrint.PageFooterRight = "Side " & oGridPrint.Page + 1

        oGridPrint.DefaultPageSettings.Landscape = True

        oGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.FitPage
        oGridPrint.Print()

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Both dates start at today, so a first fetch reports today's turnover.
    ''' </summary>
    Private Sub frm_Oms_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        oGrid.Dock = System.Windows.Forms.DockStyle.Fill
        cboFra.Value = Today
        cboTil.Value = Today
    End Sub

    Private Sub cmdHent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHent.Click
        HentData()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Utskrift()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens frm_KontoUtskrift modally for each selected row whose cell 13, where HentData places
    ''' KID, is non-zero. Date-view rows carry KID 0 and are skipped.
    ''' </summary>
    Private Sub oGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles oGrid.DoubleClick
        Dim i As Janus.Windows.GridEX.GridEXSelectedItem
        Dim f As frm_KontoUtskrift

        For Each i In oGrid.SelectedItems
            If BNum(i.GetRow.Cells(13).Value) Then
                f = New frm_KontoUtskrift
                f.ID = BNum(i.GetRow.Cells(13).Value)
                f.ShowDialog()
            End If
        Next i

    End Sub

    ''' <summary>
    ''' The customer view clears and locks the bank-date option, so that view queries by journal
    ''' date.
    ''' </summary>
    Private Sub optVis1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optVis1.CheckedChanged
        chkBankDato.Checked = False
        chkBankDato.Enabled = False
    End Sub

    ''' <summary>
    ''' Going back to the date view unlocks bank dates and turns them on by default.
    ''' </summary>
    Private Sub optVis0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles optVis0.CheckedChanged
        chkBankDato.Checked = True
        chkBankDato.Enabled = True
    End Sub

    ''' <summary>
    ''' Refreshes the footer page text from oGridPrint.Page before each page is printed.
    ''' </summary>
    Private Sub oGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles oGridPrint.QueryPageSettings
        oGridPrint.PageFooterRight = "Side " & oGridPrint.Page + 1
    End Sub
End Class
