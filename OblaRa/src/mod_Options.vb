''' <summary>
''' Keeps an open connection to Options.mdb in the application folder, with read-only recordsets
''' over its Country, Fylke and PostNr tables, and answers postal-code lookups from them.
''' StartOptions must run before any lookup, because the lookups use the recordsets it opens. Each
''' lookup rewinds rsPost, finds the row for a postal code and reads one column; FinnFylkeNavn then
''' follows that row's Fylke value into the Fylke recordset. SettKjønn uses no database.
''' </summary>
Module mod_Options
    Public OptCon As ADODB.Connection
    Public rsPostComp As New ADODB.Recordset
    Private rsPost As ADODB.Recordset
    Private rsCountry As ADODB.Recordset
    Private rsFylke As ADODB.Recordset

    Public Function SettKjønn(ByRef PNr As String) As String
        'Denne funksjonen returnerer kjønn som tekst (m/k) avhengig av femminste tall
        'i personnummeret. Hvis PNr er oppgitt med 6 siffer, returneres nullstreng.
        If Len(PNr) = 5 Then
            ' Tests the third character for parity: 12345 has 3, which is odd, giving M, while
            ' 12445 has 4, giving K. A non-digit makes Val return 0, which counts as even.
            If Val(Mid(PNr, 3, 1)) / 2 = Int(Val(Mid(PNr, 3, 1)) / 2) Then
                SettKjønn = "K"
            Else
                SettKjønn = "M"
            End If
        Else
            SettKjønn = ""
        End If
    End Function

    Public Function FinnFylkeNavn(ByRef PostNr As Object) As String
        On Error Resume Next
        ' Find searches forward from the current row, so rewinding first makes every lookup start
        ' at the top. A code with no match leaves the cursor at EOF and yields an empty string.
        rsPost.MoveFirst()
        rsPost.Find("PostNr='" & PostNr & "'")
        If Not rsPost.EOF Then
            rsFylke.MoveFirst()
            ' The postal row's Fylke value is matched against FylkeNr in the second recordset,
            ' which is rewound the same way.
            rsFylke.Find("FylkeNr='" & rsPost.Fields("Fylke").Value & "'")
            If Not rsFylke.EOF Then
                FinnFylkeNavn = rsFylke.Fields("FylkeNavn").Value
            Else
                FinnFylkeNavn = ""
            End If
        Else
            FinnFylkeNavn = ""
        End If
    End Function

    Public Function FinnKommuneKode(ByRef PostNr As Object) As String
        On Error Resume Next
        rsPost.MoveFirst()
        rsPost.Find("PostNr='" & PostNr & "'")
        If Not rsPost.EOF Then
            FinnKommuneKode = rsPost.Fields("KommuneKode").Value
        Else
            FinnKommuneKode = ""
        End If
    End Function

    Public Function FinnKommuneNavn(ByRef PostNr As Object) As String
        On Error Resume Next
        rsPost.MoveFirst()
        rsPost.Find("PostNr='" & PostNr & "'")
        If Not rsPost.EOF Then
            FinnKommuneNavn = rsPost.Fields("KommuneNavn").Value
        Else
            FinnKommuneNavn = ""
        End If
    End Function

    Public Sub StartOptions()
        ' Errors here are not trapped, so a missing or unreadable Options.mdb is raised to the
        ' caller.
        On Error GoTo 0
        OptCon = New ADODB.Connection
        OptCon.ConnectionString = "Provider=MSDataShape;Data Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path() & "Options.mdb;Persist Security Info=False"
        OptCon.Open()
        rsCountry = New ADODB.Recordset
        rsFylke = New ADODB.Recordset
        rsPost = New ADODB.Recordset
        ' Keyset cursors allow the repeated MoveFirst and Find calls that the lookups make.
        rsCountry.Open("Select * From Country", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        rsFylke.Open("Select * From Fylke", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
        rsPost.Open("Select * From PostNr", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
    End Sub

End Module
