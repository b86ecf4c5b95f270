''' <summary>
''' Turns a stored, character-shifted license payload into module-wide license state and checks the
''' registered year code against it. AppendBinToBase copies a chosen file into the BIN column of
''' INI, and GetBinFromDatabase writes that column back out to a temporary file. StartBin reads such
''' a file and then deletes it. It sets isDemo, LisensLengde, arr_Codes and arr_Firm, and seeds the
''' Company and Worker tables. Check_License builds arr_CodeRec from arr_Codes and LisensLengde, so
''' it only sees codes after StartBin has filled them, and it sets LisensStatus and the Lisens
''' dates. Validate_License reuses arr_CodeRec as Check_License left it.
''' </summary>
Module mod_Bin

    ''' <summary>
    ''' Set only by Check_License; keeps its default lsNone until that runs.
    ''' </summary>
    Public LisensStatus As eLisensstatus

    Public oEncrypt As oEncrypt = New oEncrypt
    Public binEnctrypt As oEncrypt = New oEncrypt
    Public Lisens As cls_Lisens = New cls_Lisens

    Public Structure Code_Record

        Dim YrCode As Integer
        Dim FromDate As Date
        Dim ToDate As Date
        Dim MaxDate As Date

    End Structure

    Public Structure Bin_Record

        <VBFixedString(6)> Dim ID As String
        <VBFixedString(40)> Dim Navn As String

    End Structure

    ''' <summary>
    ''' One entry per license period, rebuilt by Check_License; upper bound follows LisensLengde.
    ''' </summary>
    Public arr_CodeRec(9) As Code_Record
    ''' <summary>
    ''' Highest index, not a count: 9 gives ten codes, 19 gives twenty.
    ''' </summary>
    Public LisensLengde As Integer = 9
    ''' <summary>
    ''' Decoded year codes from the payload, index 0 to LisensLengde, filled by StartBin.
    ''' </summary>
    Public arr_Codes(9) As String

    Public aRec As Bin_Record
    ''' <summary>
    ''' varBin accumulates the whole raw payload; StartBin appends to it and never clears it first.
    ''' </summary>
    Public rsBin As ADODB.Recordset
    Public varBin As String
    Public varBinfile As String

    Public Enum eLisensstatus
        lsNone = 0
        lsOK = 1
        lsUtløpt = 2
        lsUgyldig = 3
    End Enum

    Public Structure Wkr_Record

        Dim ID As Long
        Dim WrkNo As String
        Dim Navn As String

    End Structure

    Public Structure My_Record

        Dim ID As Long
        Dim Navn As String

    End Structure

    Public arr_Firm() As My_Record
    Public arr_Worker() As Wkr_Record

    Public InitDate As Date = dFormat("01.01.2007")

    Public isDemo As Boolean = False
    Public DemoDato As Date = "31.12.2050"

    ''' <summary>
    ''' Returns the next worker number as a string: one above the current maximum Nr, zero-padded to
    ''' two digits below 10.
    ''' </summary>
    Function WkrNo() As String

        Dim binTMP As String
        Dim rs As ADODB.Recordset = New ADODB.Recordset

        rs.Open("SELECT Max(Worker.Nr) AS MaxOfNo FROM Worker", LabCon, 1, 3)

        If Not rs.EOF Then

            ' An empty Worker table gives a NULL maximum, so numbering starts at 1.
            If IsDBNull(rs.Fields("MaxOfNo").Value) Then

                binTMP = 1

            Else

                binTMP = BNum(rs.Fields("MaxOfNo").Value) + 1


            End If

            ' Only single digits are padded, so a maximum of 8 gives "09" while 9 gives "10".
            If CInt(binTMP) < 10 Then

                binTMP = "0" & binTMP

            End If

        Else

            binTMP = "01"

        End If

        WkrNo = binTMP

    End Function

    ''' <summary>
    ''' Parses a fixed-layout payload file; every field is read by first advancing iPos by the
    ''' previous field's length (lCt), then setting lCt to the new field's width, so the order of
    ''' reads defines the layout.
    ''' </summary>
    Sub StartBin(ByVal BinFile As String)

        Dim lCt As Integer
        Dim lCt2 As Integer
        Dim iPos As Integer
        Dim rs As ADODB.Recordset
        Dim IsDemoUtløpt As Integer

        Dim Tmp_String As String = ""
        Dim Temp_String As String = ""

        Try


        Catch ex As Exception

        End Try

        ' Each Input call reads one delimited item, and the items are joined without separators.
        FileOpen(1, BinFile, OpenMode.Input, OpenAccess.Read)

        Do While Not EOF(1) ' Gjenta til slutten av filen oppnås.

            Input(1, Temp_String)
            varBin = varBin + Temp_String

        Loop

        FileClose(1)

        ' The payload file is deleted right after reading, so the caller's path is no longer valid
        ' afterwards.
        Kill(BinFile)

        'Løs ut maksimum 20 lisenskoder (ut over 12 mnd.)
        If Len(varBin) = 710 Then
            ' The layout sums to 1 + 10 header, 9 × 11 skipped pairs, ten 10-char codes and ten
            ' 50-char firm blocks, giving 710; any other length is treated as twenty codes.
            LisensLengde = 9
            ReDim arr_CodeRec(9)
            ReDim arr_Codes(9)
        Else
            LisensLengde = 19
            ReDim arr_CodeRec(19)
            ReDim arr_Codes(19)
        End If

        iPos = 1
        lCt = 1

        'Hent 1. Sjekk om det er DEMO LONSLIP
        Tmp_String = deCrypt(Mid(varBin, iPos, lCt))

        ' The 10-char date field is skipped by position even when the flag is not "1".
        iPos = iPos + lCt 'Øk start posisjon med verdien i antall karakterer (lCt)
        lCt = 10  ' Tilordne lCt verdien til lengde av data som skal hentes (10)

        If Tmp_String = "1" Then   'Det er demoversjon

            isDemo = True
            Tmp_String = deCrypt(Mid(varBin, iPos, lCt))
            ' Days from today until the decoded expiry date; for example an expiry ten days ahead
            ' gives 10 and triggers the warning below.
            IsDemoUtløpt = DateDiff(DateInterval.Day, CDate(dFormat(Now)), CDate(Tmp_String))

            ' Inside the 0–10 day window the user is only warned; once the date has passed, the
            ' End below terminates the whole program.
            If IsDemoUtløpt <= 10 And IsDemoUtløpt >= 0 Then

                MessageBox.Show("Din demolisens utløpter om " & IsDemoUtløpt & " dag(er). Kontakt Nordvik Data A/S for ny lisens!", "Utløpt lisens!", MessageBoxButtons.OK, MessageBoxIcon.Information)

            ElseIf dFormat(Now) > CDate(Tmp_String) AndAlso dFormat(Now) > CDate(Tmp_String) Then

                MessageBox.Show("Din demolisens er utløpt. Kontakt Nordvik Data A/S for ny lisens!", "Utløpt lisens!", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End

            End If

        Else
            isDemo = False
        End If

        'Les 10 store bokstaver/sifre og alfanumeriske tegn med 10 trinns øking i Asciitabellen
        'Disse tegnene er ikke relevant i denne sammenheng
        'max lengde kodefrekvens på analyser (slik at dato/årskode blir rett tidsforskjøvet)
        For lCt2 = 2 To 10

            ' Values read here are discarded; each pass only moves iPos forward by 11 (1 + 10
            ' characters).
            iPos = iPos + lCt
            lCt = 1
            Tmp_String = deCrypt(Mid(varBin, iPos, lCt))
            iPos = iPos + lCt
            lCt = 10
            Tmp_String = deCrypt(Mid(varBin, iPos, lCt))

        Next lCt2

        ' Les 10 siffer alfanumeriske integers og forskjøvet i ascii med 10 pos.
        ReDim arr_Codes(LisensLengde)

        ' '#' is stripped because fields are padded to their fixed width with it.
        For lCt2 = 0 To LisensLengde

            iPos = iPos + lCt
            lCt = 10
            Tmp_String = Replace(deCrypt(Mid(varBin, iPos, lCt)), "#", "", , , CompareMethod.Text)
            arr_Codes(lCt2) = Tmp_String

        Next lCt2

        'Behandle firmaene

        For lCt2 = 1 To 10

            ' Each firm block is a 10-char ID followed by a 40-char name; the name is still
            ' skipped when the ID is not numeric, so later blocks stay aligned.
            iPos = iPos + lCt
            lCt = 10

            Tmp_String = Replace(deCrypt(Mid(varBin, iPos, lCt)), "#", "", , , CompareMethod.Text)

            ' arr_Firm grows only for numeric IDs, so index 0 is never filled and the array holds
            ' as many entries as there were numeric IDs.
            If IsNumeric(Tmp_String) = True Then
                ReDim Preserve arr_Firm(lCt2)
                arr_Firm(lCt2).ID = Tmp_String
                iPos = iPos + lCt
                lCt = 40
                Tmp_String = Replace(deCrypt(Mid(varBin, iPos, lCt)), "#", "", , , CompareMethod.Text)
                arr_Firm(lCt2).Navn = Tmp_String

            Else
                iPos = iPos + lCt
                lCt = 40
                Tmp_String = Replace(deCrypt(Mid(varBin, iPos, lCt)), "#", "", , , CompareMethod.Text)
            End If

        Next lCt2

        ' Starts at 1 because arr_Firm entry 0 is never filled.
        For lCt2 = 1 To UBound(arr_Firm)

            Firm.ID = arr_Firm(lCt2).ID
            Firm.Navn = arr_Firm(lCt2).Navn

            rs = New ADODB.Recordset
            ' The whole Company table is opened and only its current (first) row is written. With
            ' several firms, each overwrites the same row, so the last firm's ID and name remain.
            rs.Open("Select * From Company", LabCon, 1, 3)
            ' An empty table gets a new row with fixed default settings; an existing row keeps its
            ' other columns and only ID and Navn change.
            If rs.EOF Then
                rs.AddNew()
                rs.Fields("ID").Value = arr_Firm(lCt2).ID
                rs.Fields("Navn").Value = arr_Firm(lCt2).Navn
                rs.Fields("MvaSats").Value = 25
                rs.Fields("PurreDager").Value = 10
                rs.Fields("InkassoDager").Value = 10
                rs.Fields("BankDager").Value = 7
                rs.Fields("FaktDager").Value = 10
                rs.Fields("MinLoss").Value = 0.99
                rs.Update()
            Else
                rs.Fields("ID").Value = arr_Firm(lCt2).ID
                rs.Fields("Navn").Value = arr_Firm(lCt2).Navn
                rs.Update()
            End If
        Next

        ' Seeds a single default worker only when the Worker table is empty, using a random unused
        ' ID and the next number from WkrNo.
        rs = New ADODB.Recordset
        rs.Open("Select * From Worker", LabCon, 1, 3)
        If rs.EOF Then
            rs.AddNew()
            rs.Fields("ID").Value = LagOgSjekkBID()
            rs.Fields("Nr").Value = WkrNo()
            rs.Fields("Navn").Value = "Nordvik"
            rs.Fields("FNavn").Value = "Nordvik"
            rs.Fields("ENavn").Value = ""
            rs.Fields("Passord").Value = ""
            rs.Fields("Access").Value = 1
            rs.Fields("Aktiv").Value = 1
            rs.Update()
        End If

    End Sub

    ''' <summary>
    ''' Draws random IDs until one is not present in Worker; the loop has no attempt limit.
    ''' </summary>
    Function LagOgSjekkBID() As Long

        ' Vi vet at BID tillates 111111 til 999999

        Dim lVal As Long
        Dim rs As ADODB.Recordset
        Dim [isNot] As Boolean = False

        ' Kjør til BID er funnet

        Do While Not [isNot]

            ' Rnd() lies in [0, 1), so 888889 × Rnd() + 111111 truncated lies in 111111..999999.
            lVal = CLng(Int((888889 * Rnd()) + 111111))
            rs = New ADODB.Recordset
            rs.Open("Select * From Worker Where ID=" & lVal, LabCon, 1, 3)
            If rs.EOF Then
                [isNot] = True
                LagOgSjekkBID = lVal
                Exit Do
            End If
        Loop

    End Function

    ''' <summary>
    ''' Reverses the payload shift by lowering every character code by 5, e.g. "6" (54) becomes "1"
    ''' (49).
    ''' </summary>
    Private Function deCrypt(ByVal Str As String) As String

        Dim cTemp As String = ""

        For lCt = 1 To Len(Str)
            cTemp = cTemp & Chr(Asc(Mid(Str, lCt, 1)) - 5)
        Next
        deCrypt = cTemp

    End Function

    ''' <summary>
    ''' Returns the character code of the first character, lifting codes 0–4 by 256 so they sort
    ''' after 255.
    ''' </summary>
    Function HentAsc(ByVal str As String) As Integer

        Dim tmp As Integer

        tmp = Asc(str)
        If tmp < 5 Then
            tmp = tmp + 256
        End If
        HentAsc = tmp

    End Function

    ''' <summary>
    ''' Writes the BIN blob from the first INI row to a new temporary file and returns its path, or
    ''' "" when there is no row or the blob is empty.
    ''' </summary>
    Public Function GetBinFromDatabase() As String

        Dim rs As ADODB.Recordset
        Dim lLen As Integer
        Dim s As ADODB.Stream = New ADODB.Stream

        On Error GoTo err_

        rs = New ADODB.Recordset
        rs.Open("Select BIN from INI", LabCon, 1, 3)
        If Not rs.EOF Then
            ' The path is set before the length check and replaced by "" when the blob turns out
            ' to be empty.
            GetBinFromDatabase = Files.FileGetTempName
            lLen = rs.Fields("Bin").ActualSize
            If lLen > 0 Then
                ' Binary stream; SaveToFile mode 2 overwrites an existing file.
                s.Type = 1      ' Binary
                s.Open()
                s.Write(rs.Fields("Bin").Value)
                s.SaveToFile(GetBinFromDatabase, 2)
            Else
                GetBinFromDatabase = ""
            End If
        Else
            GetBinFromDatabase = ""
        End If

        Exit Function

err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Function

    ''' <summary>
    ''' Stores a user-chosen profile file in the BIN column of INI and returns True. Without bAsk no
    ''' dialog is shown, File stays empty, and the function returns False without touching the
    ''' database.
    ''' </summary>
    Public Function AppendBinToBase(Optional ByVal bAsk As Boolean = False) As Boolean

        Dim OpenFileDialog1 As OpenFileDialog = New OpenFileDialog
        Dim rs As ADODB.Recordset
        Dim s As ADODB.Stream
        Dim File As String = ""
        Dim bMyAsk As Boolean

        On Error GoTo err_

        ' bMyAsk is simply the inverse of bAsk.
        bMyAsk = IIf(bAsk = False, True, False)

        If bAsk = True Then

            OpenFileDialog1.Title = "Hent Brukerprofil"
            OpenFileDialog1.FileName = ""
            OpenFileDialog1.Filter = "Alle brukerprofiler|*.bin|Brukerprofil|tekniker.bin"
            OpenFileDialog1.FilterIndex = 0
            OpenFileDialog1.ShowDialog()

            If Dir(OpenFileDialog1.FileName) <> "" Then
                File = OpenFileDialog1.FileName
            End If
        End If

        ' Cancelling the dialog leaves FileName empty, so File stays "" and nothing is stored.
        If Len(File) > 0 Then

            rs = New ADODB.Recordset
            rs.Open("Select * from INI", LabCon, 1, 3)

            If rs.EOF Then
                rs.AddNew()
            End If

            s = New ADODB.Stream

            s.Type = 1
            s.Open()
            s.LoadFromFile(File)
            ' Read(-1) reads the whole stream, so the file replaces any earlier blob in the single
            ' INI row used here.
            rs.Fields("Bin").Value = s.Read(-1)

            rs.Update()

            Return True

        End If

        Exit Function

err_:
        ' Two specific error numbers end the program; any other error is shown and the function
        ' returns False.
        If Err.Number = 32755 And bMyAsk Then
            MsgBox("Brukerprofil ble ikke angitt." & Val(10) & "Programmet må avslutte.", MsgBoxStyle.Critical)
            End
        ElseIf Err.Number = 3265 Then
            MsgBox("Feil i databasen, start programmet på nytt", MsgBoxStyle.Critical)
            End
        Else
            MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
            Err.Clear()
        End If
        Return False

    End Function

    ''' <summary>
    ''' Matches the stored YrCode hash against the hash of each period's code and derives
    ''' LisensStatus from where today falls in that period.
    ''' </summary>
    Public Sub Check_License()

        Dim Tmp As String
        Dim Bind As Integer
        Dim rs As ADODB.Recordset
        Dim I As Integer
        Dim frmLisens As frm_Lisens = New frm_Lisens

        rs = New ADODB.Recordset
        rs.Open("Select * From Ini", LabCon, 1, 3)

        Tmp = BStr(rs.Fields("YrCode").Value)

        'Last inn kode-datoer
        'Kodene inneholder 12 mnd. gyldighet
        'Aktivering kan foretas opp til 6 mnd etter ToDate (kolonnen MaxDate)

        '1. Sett opp systemlisens datoer
        InitDate = "01.01.2007"

        ' InitDate is reset just above, so repeated calls rebuild the same periods.
        ReDim arr_CodeRec(LisensLengde)

        For I = 0 To LisensLengde
            arr_CodeRec(I).FromDate = InitDate
            arr_CodeRec(I).ToDate = DateAdd(DateInterval.Month, 12, InitDate)
            arr_CodeRec(I).MaxDate = DateAdd(DateInterval.Month, 6, arr_CodeRec(I).ToDate)
            ' Periods are consecutive: index 0 runs 01.01.2007 to 01.01.2008 with MaxDate
            ' 01.07.2008, and index 1 starts on 01.01.2008.
            arr_CodeRec(I).YrCode = arr_Codes(I)
            InitDate = DateAdd(DateInterval.Month, 12, InitDate)
        Next

        ' Takes the first period whose code hash matches and whose MaxDate is not yet past,
        ' whether or not FromDate has been reached.
        For I = 0 To LisensLengde

            If Tmp = oEncrypt.EncryptMD5(arr_CodeRec(I).YrCode) Then

                If CDate(Today) >= arr_CodeRec(I).FromDate And CDate(Today) <= arr_CodeRec(I).MaxDate Then
                    Bind = I
                    Lisens.GyldigTil = dFormat(arr_CodeRec(I).ToDate)
                    Lisens.Utloper = dFormat(arr_CodeRec(I).MaxDate)
                    Lisens.YrCode = arr_CodeRec(I).YrCode
                    Exit For
                ElseIf CDate(Today) <= arr_CodeRec(I).FromDate And CDate(Today) <= arr_CodeRec(I).MaxDate Then
                    ' A matching code for a period that has not started yet is also accepted.
                    Bind = I
                    Lisens.GyldigTil = dFormat(arr_CodeRec(I).ToDate)
                    Lisens.Utloper = dFormat(arr_CodeRec(I).MaxDate)
                    Lisens.YrCode = arr_CodeRec(I).YrCode
                    Exit For
                End If

            End If

        Next

        ' When no period matched, Bind stays 0 and period 0 is used in the checks below.
        If IsDBNull(rs.Fields("YrCode").Value) Then

            MessageBox.Show("Gyldig lisens er ikke registrert, gå til 'Fil/Lisens' for å gjøre det!", "Lisens mangler", MessageBoxButtons.OK, MessageBoxIcon.Information)
            LisensStatus = eLisensstatus.lsNone

        Else
            rs = New ADODB.Recordset
            rs.Open("Select * From Ini", LabCon, 1, 3)

            ' The hash is compared again, so a code that matched no period fails here unless it is
            ' period 0's code.
            If rs.Fields("YrCode").Value = oEncrypt.EncryptMD5(arr_CodeRec(Bind).YrCode) Then


                ' Between ToDate and MaxDate the code still runs but is marked expired, needing
                ' renewal before MaxDate.
                If CDate(Today) >= arr_CodeRec(Bind).FromDate And CDate(Today) >= arr_CodeRec(Bind).ToDate And CDate(Today) <= arr_CodeRec(Bind).MaxDate Then
                    '' Kode må fornyes før MaxDate
                    LisensStatus = eLisensstatus.lsUtløpt

                ElseIf CDate(Today) >= arr_CodeRec(Bind).FromDate And CDate(Today) <= arr_CodeRec(Bind).ToDate Then
                    '' OK
                    LisensStatus = eLisensstatus.lsOK

                ElseIf CDate(Today) >= arr_CodeRec(Bind).FromDate And CDate(Today) >= arr_CodeRec(Bind).MaxDate Then
                    LisensStatus = eLisensstatus.lsUgyldig
                    '' Koden er nu ugyldig, Systemet må stoppes


                ElseIf CDate(Today) <= arr_CodeRec(Bind).FromDate And CDate(Today) <= arr_CodeRec(Bind).ToDate And CDate(Today) <= arr_CodeRec(Bind).MaxDate Then
                    '' OK
                    LisensStatus = eLisensstatus.lsOK
                End If

            Else
                MessageBox.Show("Gyldig lisens er ikke registrert, gå til 'Fil/Lisens' for å gjøre det!", "Lisens mangler", MessageBoxButtons.OK, MessageBoxIcon.Information)
                LisensStatus = eLisensstatus.lsNone

            End If

        End If

    End Sub

    ''' <summary>
    ''' Picks the first period whose window strictly contains the current time, without checking any
    ''' code, and classifies it. It falls back to period 0 when none fits. The result stays lsNone,
    ''' the enum's zero value, when no branch applies, for example before period 0 starts.
    ''' </summary>
    Public Function Validate_License() As eLisensstatus

        Dim BIND As Integer
        Dim TMP As String = ""
        Dim rs As ADODB.Recordset
        Dim I As Integer

        rs = New ADODB.Recordset
        rs.Open("Select * From Ini", LabCon, 1, 3)

        ' Relies on arr_CodeRec as filled by Check_License; before that, all dates are empty.
        For I = 0 To LisensLengde

            If Now > arr_CodeRec(I).FromDate And Now < arr_CodeRec(I).MaxDate Then
                BIND = I
                Lisens.GyldigTil = dFormat(arr_CodeRec(I).ToDate)
                Lisens.Utloper = dFormat(arr_CodeRec(I).MaxDate)
                Exit For

            End If

        Next

        ' Branch order matters: past MaxDate is lsUgyldig, between ToDate and MaxDate is lsUtløpt,
        ' and only inside FromDate to ToDate is lsOK.
        If Now >= CDate(arr_CodeRec(BIND).FromDate) And Now >= CDate(arr_CodeRec(BIND).ToDate) And Now <= CDate(arr_CodeRec(BIND).MaxDate) Then

            Validate_License = eLisensstatus.lsUtløpt

        ElseIf Now >= arr_CodeRec(BIND).FromDate And Now >= arr_CodeRec(BIND).MaxDate Then

            Validate_License = eLisensstatus.lsUgyldig

        ElseIf Now >= arr_CodeRec(BIND).FromDate And Now <= arr_CodeRec(BIND).ToDate Then

            Validate_License = eLisensstatus.lsOK

        End If

    End Function

End Module
