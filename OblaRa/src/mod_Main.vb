' Keeps the program's shared state: the ADODB connection LabCon with its connection string and one
' instance of each business class. Small helpers turn database values, DBNull included, into
' numbers, strings and dates, or into SQL date literals. LabCon must be open before any database
' helper runs, since each one opens its recordsets on it. SetDatabase is the start-up path: it
' opens the company, worker and journal recordsets on the shared instances, treats an empty PostNr
' table as a first run, and then calls mod_Database.StartBase. The status and colour helpers read
' one row at a time through rsAvID's parameterised command.
Imports ADODB

Module mod_Main

    Public AppName As String = "OblaRa"
    ''' <summary>
    ''' Only its text is inspected here: if it contains "SQL" in any letter case, sqlDato and
    ''' mssqlDato quote dates with ' instead of #.
    ''' </summary>
    Public ConStr As String  'ConnectionString
    ''' <summary>
    ''' The one connection that every recordset and command in this module opens on.
    ''' </summary>
    Public LabCon As ADODB.Connection


    ''' <summary>
    ''' Created when the module is first used and shared by the whole program; SetDatabase gives
    ''' Firm, Wkr and Jr their rs recordsets.
    ''' </summary>
    Public Firm As New cls_Firma
    Public Jr As New cls_Journal
    Public Kunde As New cls_Kunde
    Public Wkr As New cls_Worker
    Public Ordre As New cls_Nota
    Public Skjema As New cls_Skjema
    Public Fakt As New cls_Faktura
    Public Prn As New cls_Print
    Public Rpt As New cls_Rpt
    Public Crypto As New cls_Crypto
    Public Files As New cls_Filesystem
    Public Import As New cls_Import
    Public Pas As New cls_Pasient

    Public Enum FaktOrdre
        Faktura = 1
        Ordre = 2
    End Enum

    Public Enum KundeGruppe
        GruppeAlle = -1
        Gruppe0 = 0
        Gruppe1 = 1
        Gruppe2 = 2
        Gruppe3 = 3
        Gruppe4 = 4
    End Enum

    Public Enum MyRunLevel
        rDebug = -1
        rNormal = 0
        rDebugTabbed = 1
        rNormalTabbed = 2
    End Enum

    ''' <summary>
    ''' These numbers are the StatusID keys of the OrdreStatus table and of TSkjema.StatusID;
    ''' Sjekk_OrdreStatus seeds the rows, and 0 belongs to none of them.
    ''' </summary>
    Public Enum Ordrestatus
        nInnmeldt = 1
        nPaabegynt = 2
        nKlarTilFakturering = 3
        nPrisTilbud = 4
        nOmgjoring = 5
        nFakturert = 6
        nKreditNota = 7
        nKreditert = 8
        nSlettet = 9
        nFaktBetalt = 10
        nKreditnotaPrinted = 11
        nFaktTap = 12
    End Enum

    Public Const FargeVita = 1
    Public Const FargeChroma = 2
    Public Const FargeBiodent = 3

    Private intRecNum As Integer

    Public MLong As Long

    Public strPub As String
    Public strPub2 As String

    Function App_Path() As String
        Return AppDomain.CurrentDomain.BaseDirectory
    End Function

    ''' <summary>
    ''' Numeric values and numeric strings come back as Double; DBNull and anything non-numeric fall
    ''' through to the default 0, so "12" gives 12 and "abc" gives 0.
    ''' </summary>
    Function BNum(ByVal str) As Double
        If IsNumeric(str) Then
            BNum = str
            Exit Function

        End If
        If IsDBNull(str) Then
            BNum = 0
        End If
    End Function

    ''' <summary>
    ''' DBNull becomes an empty string; every other value is converted to String on assignment.
    ''' </summary>
    Function BStr(ByVal str) As String
        If Not IsDBNull(str) Then
            BStr = str
            Exit Function
        End If
        If IsDBNull(str) Then
            BStr = ""
            Exit Function
        End If
        BStr = ""
    End Function

    ''' <summary>
    ''' DBNull becomes the default time 08:00; because the constant holds no date, the result then
    ''' carries the Date type's minimum date part.
    ''' </summary>
    Function BTimeBok(ByVal str) As Date
        Const STANDARDTID = "08:00:00"
        If Not IsDBNull(str) Then
            BTimeBok = str
            Exit Function
        End If
        If IsDBNull(str) Then
            BTimeBok = STANDARDTID
            Exit Function
        End If
        BTimeBok = STANDARDTID
    End Function

    ''' <summary>
    ''' Left-aligns str in a field of exactly lng characters: ("AB", 4) gives "AB  " and ("ABCDE",
    ''' 3) is cut to "ABC".
    ''' </summary>
    Function BlStr(ByVal str As String, ByVal lng As Short) As String
        BlStr = Left(str & StrDup(lng, " "), lng)
    End Function

    ''' <summary>
    ''' Right-aligns with one trailing space inside the field: ("AB", 4) builds "    AB " and keeps
    ''' " AB ", while ("ABCDE", 3) keeps "DE ".
    ''' </summary>
    Function BrStr(ByVal str As String, ByVal lng As Short) As String
        BrStr = Right(StrDup(lng, " ") & str & " ", lng)
    End Function

    Function FinnPostSted(ByVal PostNr As String) As String
        Dim RsPostSted As New ADODB.Recordset
        Dim StrSql As String

        ' Single quotes are doubled so the postcode can sit inside the literal; an unknown
        ' postcode gives an empty string.
        StrSql = "Select * From PostNr Where Postnr='" & Replace(PostNr, "'", "''") & "'"
        RsPostSted.Open(StrSql, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        If Not RsPostSted.EOF Then
            FinnPostSted = RsPostSted.Fields("Poststedsnavn").Value
        Else
            FinnPostSted = ""
        End If
        RsPostSted.Close()
    End Function

    Function FinnNesteNr(ByVal tb As String, ByVal fd As String) As Long
        Dim RsNeste As New ADODB.Recordset

        ' tb and fd are pasted into the SQL as they stand, so callers pass table and column names.
        ' Max over an empty table is NULL, which BNum turns into 0, so the first number handed out
        ' is 1.
        RsNeste.Open("SELECT Max(" & tb & "." & fd & ") AS MaxOfField FROM " & tb, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not RsNeste.EOF Then
            FinnNesteNr = (BNum(RsNeste.Fields("MaxOfField").Value) + 1)
        Else
            FinnNesteNr = 0
        End If
        RsNeste.Close()
    End Function

    ''' <summary>
    ''' Makes sure VareGruppe has one row for each button number from 1 to 20. It adds "Gruppe n"
    ''' only where a number is missing, so texts already set are kept and a second call adds
    ''' nothing.
    ''' </summary>
    Sub Sjekk_Gruppe_Knapper()
        Dim Rs As ADODB.Recordset
        Dim i As Integer

        'Sjekker og oppretter knappene i Gruppe vareregisteret
        For i = 1 To 20
            Rs = New ADODB.Recordset
            Rs.Open("Select * From VareGruppe Where Knapp=" & i, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Rs.EOF Then
                Rs.AddNew()
                Rs.Fields("Tekst").Value = "Gruppe " & i
                Rs.Fields("Knapp").Value = i
                Rs.Update()
            End If
            Rs.Close()
        Next
        Rs = Nothing
    End Sub

    ''' <summary>
    ''' Formats with the current culture's short date pattern and turns any slash into a dot;
    ''' DBNull, or a value that is not a date, gives an empty string.
    ''' </summary>
    Function dFormat(ByVal Dato) As String   'Fornuftig Kortdato
        On Error Resume Next

        Dim datoTekst As String

        If Not IsDBNull(Dato) Then
            If IsDate(Dato) Then
                datoTekst = Format(Dato, "Short Date")
                datoTekst = Replace(datoTekst, "/", ".")
                dFormat = datoTekst
            Else
                dFormat = ""
            End If
        Else
            dFormat = ""
        End If
    End Function

    ''' <summary>
    ''' Same rules as dFormat, but using the culture's short time pattern.
    ''' </summary>
    Function tFormat(ByVal Dato) As String   'Fornuftig Tidpsunkt
        On Error Resume Next

        If Not IsDBNull(Dato) Then
            If IsDate(Dato) Then
                tFormat = Format(Dato, "Short Time")
            Else
                tFormat = ""
            End If
        Else
            tFormat = ""
        End If
    End Function

    ''' <summary>
    ''' Builds a month-first date literal, delimited with # for Access-style SQL or with quotes when
    ''' ConStr mentions SQL. In a .NET format string "/" stands for the culture's date separator, so
    ''' under a Norwegian culture month 3, day 5 first formats as 03.05 and the year. The Replace
    ''' then restores 03/05.
    ''' </summary>
    Function sqlDato(ByVal Dato As Date) As String
        On Error GoTo L0
        Dim StrDato As String
        Dim Delimit As String

        If InStr(1, UCase(ConStr), UCase("SQL")) > 0 Then
            Delimit = "'"
        Else
            Delimit = "#"
        End If

        If IsDate(Dato) Then
            StrDato = Format(Dato, "MM/dd/yyyy")
            StrDato = Replace(StrDato, ".", "/")
            sqlDato = Delimit & StrDato & Delimit
        Else
            sqlDato = ""
        End If
        Exit Function

' On an error the message is shown, and Resume Next carries on with the line after the one that
' failed.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Exclamation)
        Err.Clear()
        Resume Next

    End Function

    ''' <summary>
    ''' Always uses single quotes whatever ConStr holds, and adds the time in 24-hour form; the same
    ''' Replace as in sqlDato restores slashes.
    ''' </summary>
    Function sqlDatoTid(ByVal Dato As Date) As String
        On Error GoTo L0
        Dim StrDato As String
        Dim Delimit As String

        Delimit = "'"

        If IsDate(Dato) Then
            StrDato = Format(Dato, "MM/dd/yyyy HH:mm:ss")
            StrDato = Replace(StrDato, ".", "/")
            sqlDatoTid = Delimit & StrDato & Delimit
        Else
            sqlDatoTid = ""
        End If
        Exit Function

L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next

    End Function

    ''' <summary>
    ''' Seeds the OrdreStatus lookup table with a Norwegian label for each Ordrestatus value except
    ''' 11. It inserts only rows that are absent, so labels already stored are left as they are.
    ''' </summary>
    Sub Sjekk_OrdreStatus()
        Dim Rs As ADODB.Recordset

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nInnmeldt, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nInnmeldt
            Rs.Fields("Status").Value = "Innmeldt"
            Rs.Update()

        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nPaabegynt, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nPaabegynt
            Rs.Fields("Status").Value = "Påbegynt"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nKlarTilFakturering, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nKlarTilFakturering
            Rs.Fields("Status").Value = "Klar til fakturering"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nPrisTilbud, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nPrisTilbud
            Rs.Fields("Status").Value = "Pristilbud"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nOmgjoring, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nOmgjoring
            Rs.Fields("Status").Value = "Omgjøring"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nFakturert, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nFakturert
            Rs.Fields("Status").Value = "Fakturert"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nKreditNota, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nKreditNota
            Rs.Fields("Status").Value = "Kreditnota"
            Rs.Update()

        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nKreditert, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nKreditert
            Rs.Fields("Status").Value = "Kreditert"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nSlettet, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nSlettet
            Rs.Fields("Status").Value = "Slettet"
            Rs.Update()
        End If

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nFaktBetalt, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nFaktBetalt
            Rs.Fields("Status").Value = "Betalt"
            Rs.Update()
        End If

        ' Status 11 is taken out of use: its lookup row is deleted, and any form still carrying it
        ' is moved to Kreditert (8).
        LabCon.Execute("Delete From OrdreStatus Where StatusID=" & Ordrestatus.nKreditnotaPrinted)
        LabCon.Execute("Update TSkjema Set StatusID=" & Ordrestatus.nKreditert & " Where StatusID=" & Ordrestatus.nKreditnotaPrinted)

        Rs = New ADODB.Recordset
        Rs.Open("Select * From OrdreStatus Where StatusID=" & Ordrestatus.nFaktTap, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Rs.EOF Then
            Rs.AddNew()
            Rs.Fields("StatusID").Value = Ordrestatus.nFaktTap
            Rs.Fields("Status").Value = "Tapsført"
            Rs.Update()
        End If
    End Sub

    ''' <summary>
    ''' Passing FirstTime = True first passes 0 to mod_Database.SettVer. The Company, Worker and
    ''' Journal tables are then opened in full into the shared Firm, Wkr and Jr objects, so LabCon
    ''' must already be open.
    ''' </summary>
    Sub SetDatabase(ByVal FirstTime As Boolean)
        On Error GoTo L0

        Dim RsCheck As Recordset   'For å se om det er nytt opsett av databasen
        Dim NewOptions As frm_Options

        If FirstTime Then
            mod_Database.SettVer(0)
        End If

        Firm.rs = New ADODB.Recordset
        Firm.rs.Open("Select * From Company", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        Wkr.rs = New ADODB.Recordset
        Wkr.rs.Open("Select * From Worker", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        Jr.rs = New ADODB.Recordset
        Jr.rs.Open("Select * From Journal", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        RsCheck = New ADODB.Recordset
        RsCheck.Open("Select * From PostNr", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' An empty PostNr table is taken as a newly set-up database, so the first-run path runs
        ' even when the caller passed False.
        If RsCheck.EOF Then FirstTime = True
        RsCheck.Close()

        If FirstTime Then
            MsgBox("Programmet vil nå oppdatere databasen med en del faste data." & vbCrLf & vbCrLf & "Dette kan ta litt tid.", MsgBoxStyle.Information)
            NewOptions = New frm_Options
            NewOptions.FirstTime = True
            ' Show is not modal, so StartBase below runs at once instead of waiting for the
            ' options form to close.
            NewOptions.Show()
        End If
        mod_Database.StartBase(ConStr)

        ' Company info is loaded only when the Company table has a row.
        If Not Firm.rs.EOF Then Firm.SettFirmaInfo()
        Exit Sub

' Any error shows its number and text and ends the sub, skipping whatever steps had not yet run.
L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' With Monday as the first day of the week, Weekday gives 1 for Monday through 7 for Sunday,
    ''' and each value maps to a short Norwegian day name.
    ''' </summary>
    Function UkeDag3AvDato(ByVal Dato As Date) As String
        Const STRDAG = ""

        Dim DagTall As Integer
        Dim DenneDag As String
        DagTall = Weekday(Dato, FirstDayOfWeek.Monday)

        Select Case DagTall
            Case 1
                DenneDag = "Man"
            Case 2
                DenneDag = "Tirs"
            Case 3
                DenneDag = "Ons"
            Case 4
                DenneDag = "Tors"
            Case 5
                DenneDag = "Fre"
            Case 6
                DenneDag = "Lør"
            Case 7
                DenneDag = "Søn"
            Case Else
                DenneDag = STRDAG
        End Select

        UkeDag3AvDato = DenneDag
    End Function

    ''' <summary>
    ''' Compares frmName with the Name of each open form in turn and stops at the first match.
    ''' </summary>
    Function CheckIfLoaded(ByVal frmName As String, Optional ByVal frmTag As String = "") As Boolean
        Dim i As Integer

        CheckIfLoaded = False
        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
            If frmName = System.Windows.Forms.Application.OpenForms.Item(i).Name Then
                CheckIfLoaded = True
                Exit For
            End If
        Next i
    End Function

    ''' <summary>
    ''' Returns the index in OpenForms of the first form named frmName; with no match the result
    ''' keeps its default 0.
    ''' </summary>
    Function CheckIfLoadedID(ByVal frmName As String, Optional ByVal frmTag As String = "") As Short
        'ReturnerId til form som allerede er åpen
        Dim i As Integer

        For i = 0 To System.Windows.Forms.Application.OpenForms.Count - 1
            If frmName = System.Windows.Forms.Application.OpenForms.Item(i).Name Then
                CheckIfLoadedID = CShort(i)
                Exit For
            End If
        Next i
    End Function


    ''' <summary>
    ''' Builds a T-SQL CONVERT expression rather than a plain literal: the date in year-month-day
    ''' form at midnight with style 102, so any time of day in Dato is dropped.
    ''' </summary>
    Function mssqlDato(ByVal Dato As Date) As String
        Dim StrDato As String = ""
        Dim Delimit As String

        On Error GoTo L0

        If InStr(1, UCase(ConStr), UCase("SQL")) > 0 Then
            Delimit = "'"
        Else
            Delimit = "#"
        End If

        If IsDate(Dato) Then
            StrDato = Format(Dato, "yyyy-MM-dd")
            StrDato = Replace(StrDato, ".", "-")
            mssqlDato = "CONVERT(DATETIME, '" & StrDato & " 00:00:00', 102)"
        Else
            mssqlDato = ""
        End If
        Exit Function

L0:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next

    End Function

    ''' <summary>
    ''' frm_VelgFerdig's choice: the finish date and time, the time alone and the appointment book.
    ''' </summary>
    Public FERDIG_Dato As Date
    Public FERDIG_Klokke As Date
    Public FERDIG_Timebok As Integer

    ''' <summary>
    ''' The access levels stored in Worker.Access.
    ''' </summary>
    Public Enum Access
        Administrator = 1
    End Enum

    ''' <summary>
    ''' Opens SQL, whose one ? parameter is set to ID, as an updatable recordset on LabCon.
    ''' </summary>
    Function rsAvID(ByVal SQL As String, ByVal ID As Long) As ADODB.Recordset
        ' The ID is bound to the ? in SQL as a 4-byte integer parameter instead of being pasted
        ' into the text. The caller owns the returned recordset and closes it, as SettNotaStatus,
        ' GetNotaStatus and ARGBFromWID do.
        Dim Cmd As New ADODB.Command
        rsAvID = New ADODB.Recordset
        Cmd.ActiveConnection = LabCon
        Cmd.CommandText = SQL
        Cmd.Parameters.Append(Cmd.CreateParameter("ID", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, ID))
        rsAvID.Open(Cmd, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
    End Function

    ''' <summary>
    ''' Writes Status into the TSkjema row with this ID; when no row has that ID, nothing is
    ''' changed.
    ''' </summary>
    Sub SettNotaStatus(ByVal TSkjemaID As Long, ByVal Status As Ordrestatus)
        Dim R As ADODB.Recordset = rsAvID("Select ID, StatusID From TSkjema Where ID=?", TSkjemaID)
        If Not R.EOF Then
            R.Fields("StatusID").Value = Status
            R.Update()
        End If
        R.Close()
    End Sub

    ''' <summary>
    ''' Gives the form's StatusID, or 0 when no form has that ID or its StatusID is NULL; 0 matches
    ''' no Ordrestatus value.
    ''' </summary>
    Function GetNotaStatus(ByVal TSkjemaID As Long) As Integer
        Dim R As ADODB.Recordset = rsAvID("Select StatusID From TSkjema Where ID=?", TSkjemaID)
        If Not R.EOF Then GetNotaStatus = BNum(R.Fields("StatusID").Value)
        R.Close()
    End Function

    ''' <summary>
    ''' A colour from the text "A,R,G,B" that frm_Bruker stores in Worker.TimebokFarge; black when the
    ''' text holds none (frm_Bruker stores "0,0,0,0", alpha 0, for a worker saved without one).
    ''' </summary>
    Function ARGBFromText(ByVal Tekst As String) As Color
        Dim V() As String = Split(Tekst, ",")
        ' Anything other than exactly four comma-separated parts gives opaque black, and so does
        ' an alpha of 0, including a non-numeric alpha that Val reads as 0. "255,200,100,50" gives
        ' alpha 255, red 200, green 100 and blue 50; a part outside 0–255 makes FromArgb throw.
        If UBound(V) <> 3 OrElse Val(V(0)) = 0 Then Return Color.FromArgb(255, 0, 0, 0)
        Return Color.FromArgb(Val(V(0)), Val(V(1)), Val(V(2)), Val(V(3)))
    End Function

    ''' <summary>
    ''' The worker's appointment book colour; black when the worker has none.
    ''' </summary>
    Function ARGBFromWID(ByVal WID As Long) As Color
        Dim R As ADODB.Recordset = rsAvID("Select TimebokFarge From Worker Where ID=?", WID)
        ' A missing worker gives black. A NULL TimebokFarge becomes an empty string through BStr,
        ' which splits into one part and so also gives black.
        If R.EOF Then ARGBFromWID = Color.FromArgb(255, 0, 0, 0) Else ARGBFromWID = ARGBFromText(BStr(R.Fields("TimebokFarge").Value))
        R.Close()
    End Function

    ''' <summary>
    ''' The worker's colour as a back colour for lists: white when the worker has none.
    ''' </summary>
    Function ARGBComboFromWID(ByVal WID As Long) As Color
        ARGBComboFromWID = ARGBFromWID(WID)
        ' Opaque black is read as having no colour, so a worker whose stored colour is "255,0,0,0"
        ' also gets white here.
        If ARGBComboFromWID = Color.FromArgb(255, 0, 0, 0) Then ARGBComboFromWID = Color.White
    End Function

End Module
