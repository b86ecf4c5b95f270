''' <summary>
''' Brings the LabCon database schema and data up to the current version, and also offers a small
''' summing helper. StartBase reads the number stored in the dbVer column of the Ini table and runs
''' each pending upgrade step in ascending order. After each step it calls SettVer to record the new
''' number, so a step that throws stops StartBase before its number is written, and it runs again
''' the next time StartBase is called. SettVer and StartBase share the module-level rsIni recordset.
''' SettVer replaces it with a freshly opened one, so StartBase's later checks read the value just
''' written. The last step, OppdaterPostnr, can also be called on its own to reload the postal code
''' table from Options.mdb.
''' </summary>
Module mod_Database

#Region "NOTITSE"
    'Versjonslogg over databaseendringer. Kun svært små endringer.
    Private db As DataSet
    Public dbPath As String
    Public oSrv As String
    Public oDB As String
    Public oUser As String
    Public oPass As String

#End Region
    ''' <summary>
    ''' Shared between SettVer and StartBase; each of them reopens it on the Ini row that holds
    ''' dbVer.
    ''' </summary>
    Private rsIni As New ADODB.Recordset
    Public wc As String = ""


#Region "Versjonshåndtering"
    Public Const dbVersion = 0

    'sett databaseversjon
    Public Sub SettVer(ByRef iVer As Short)

        ' With this, a failing line is skipped and execution goes on, so SettVer never raises an
        ' error to StartBase.
        On Error Resume Next

        rsIni = New ADODB.Recordset
        rsIni.Open("Select * From Ini", LabCon, _
                                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty Ini table gets its one row here; otherwise the existing first row is
        ' overwritten.
        If rsIni.EOF Then
            'Hvis tabellen er tom må den legges til 1 kolonne første gang
            rsIni.AddNew()
            rsIni.Fields("dbVer").Value = 0
        End If
        rsIni.Fields("dbVer").Value = iVer
        rsIni.Update()

    End Sub

    ''' <summary>
    ''' For example, a database stored at version 3 fails the first three checks, then runs the
    ''' version 4 step and every later one in turn, so the stored number ends at 12; a database
    ''' already at 12 runs nothing.
    ''' </summary>
    Public Sub StartBase(ByRef Con As String)
        Dim tmpVar As Short

        rsIni = New ADODB.Recordset
        rsIni.Open("Select * From Ini", LabCon, _
                                ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' On a new database this creates the Ini row at version 0, so the field reads below have a
        ' row to read.
        If rsIni.EOF Then
            tmpVar = 0
            SettVer(tmpVar)
        End If

        ' Reopened so the recordset holds the row that SettVer may just have added.
        rsIni = New ADODB.Recordset

        rsIni.Open("Select * From Ini", LabCon, _
                               ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)


        'Kjent problem med db ver 1 (gammel problem). Oppdater til 1
        If rsIni.Fields("dbVer").Value <= 1 Then
            ' Versions 0 and 1 are both set to 1, so no upgrade step is tied to version 1 itself.
            tmpVar = 1
            SettVer(tmpVar)
        End If

        ' Each block tests the value read after the previous SettVer call, because SettVer
        ' reassigns rsIni to a recordset holding the new number.
        If rsIni.Fields("dbVer").Value < 2 Then
            'Gammel databaseversjon se hst 2007
            LabCon.Execute("alter table Pasient add Sluttet bit DEFAULT 0")
            tmpVar = 2
            SettVer(tmpVar)
        End If


        If rsIni.Fields("dbVer").Value < 3 Then
            'Gammel databaseversjon se hst 2007
            LabCon.Execute("Alter table MatrGruppe alter column Tekst varchar(30)")
            tmpVar = 3
            SettVer(tmpVar)
        End If


        If rsIni.Fields("dbVer").Value < 4 Then
            'Gammel databaseversjon se hst 2007
            LabCon.Execute("alter table Kontakt add RabOrdre float null")
            ' Existing rows are set to 0 explicitly, because the new column is added without a
            ' default.
            LabCon.Execute("Update Kontakt Set RabOrdre =0")

            'Gammel databaseversjon se hst 2007
            tmpVar = 4
            SettVer(tmpVar)
        End If


        'Legger ENavn og FNavn inn i Firma
        If rsIni.Fields("dbVer").Value < 5 Then
            Call Sub_005()
            tmpVar = 5
            SettVer(tmpVar)
        End If

        'Flytter current kommentar til notater for TSkjema
        If rsIni.Fields("dbVer").Value < 6 Then
            Call Sub_006()
            tmpVar = 6
            SettVer(tmpVar)
        End If

        If rsIni.Fields("dbVer").Value < 7 Then
            Call Sub_007()
            tmpVar = 7
            SettVer(tmpVar)
        End If

        'legge til kolonne
        If rsIni.Fields("dbVer").Value < 8 Then
            Call Sub_008()
            tmpVar = 8
            SettVer(tmpVar)
        End If

        'legge til kolonne
        If rsIni.Fields("dbVer").Value < 9 Then
            Call Sub_009()
            tmpVar = 9
            SettVer(tmpVar)
        End If

        'legge til kolonne
        If rsIni.Fields("dbVer").Value < 10 Then
            Call Sub_010()
            tmpVar = 10
            SettVer(tmpVar)
        End If

        If rsIni.Fields("dbVer").Value < 11 Then
            Call Sub_011()
            tmpVar = 11
            SettVer(tmpVar)
        End If

        If rsIni.Fields("dbVer").Value < 12 Then
            ' Runs with _auto left True, so a failure is rethrown instead of shown, and version 12
            ' is not recorded.
            OppdaterPostnr()
            tmpVar = 12
            SettVer(tmpVar)
        End If

        Try
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns the SumOfHon column of the query's first row, passed through mod_Main.BNum, or 0
    ''' when the query returns no rows; the sql must therefore name its result column SumOfHon.
    ''' </summary>
    Public Function ReturnSum(ByVal sql As String) As Double
        Dim rs As New ADODB.Recordset
        rs.Open(sql, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            ReturnSum = mod_Main.BNum(rs.Fields("SumOfHon").Value)
        Else
            ReturnSum = 0
        End If
    End Function

#End Region

#Region "Oppdater databasen"
    Private Sub Sub_005()

        ' An error stops the loop and is passed on, so StartBase does not record version 5.
        Try
            Dim rs As New ADODB.Recordset
            rs.Open("Select * From Kontakt Order By ID", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Do Until rs.EOF
                Dim sTemp As String = ""
                ' For example, ENavn "Hansen" and FNavn "Ola" give Firma "Hansen, Ola"; a row with
                ' both names empty keeps its Firma.
                If Len(mod_Main.BStr(rs.Fields("ENavn").Value)) > 0 Then
                    sTemp += rs.Fields("ENavn").Value
                End If

                If Len(mod_Main.BStr(rs.Fields("FNavn").Value)) > 0 Then
                    sTemp += ", " & rs.Fields("FNavn").Value
                End If

                If Len(RTrim(LTrim(sTemp))) > 0 Then
                    rs.Fields("Firma").Value = RTrim(LTrim(sTemp))
                    rs.Update()
                End If

                rs.MoveNext()
            Loop
        Catch ex As Exception
            Throw
        End Try

    End Sub

    Private Sub Sub_006()
        ' The column is added first, then filled from Kommentar, and only then is Kommentar
        ' cleared; doing the last two in reverse order would lose the text.
        LabCon.Execute("alter table TSkjema add Notater ntext null")
        LabCon.Execute("Update TSkjema Set Notater = Kommentar")
        LabCon.Execute("Update TSkjema Set Kommentar = NULL")
    End Sub

    ''' <summary>
    ''' Folds separate time columns into the date columns: in Timebok the time from Fra is joined
    ''' onto Dato and Fra and Til are cleared, and in TSkjema the time from Ut is joined onto Ferdig
    ''' and Ut is cleared.
    ''' </summary>
    Private Sub Sub_007()
        Dim rs As New ADODB.Recordset
        rs.Open("Select * From Timebok", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim dTemp As Date
        While rs.EOF = False
            ' Rows whose Fra is already null are skipped, so a row that has been converted is not
            ' touched again.
            If Not IsDBNull(rs.Fields("Fra").Value) Then
                ' The date and the time are formatted with the current culture's short patterns,
                ' and the joined text is converted back to a Date under that same culture.
                dTemp = Format(rs.Fields("Dato").Value, "Short Date") & " " & Format(rs.Fields("Fra").Value, "Short Time")
                rs.Fields("Dato").Value = dTemp
                rs.Fields("Fra").Value = DBNull.Value
                rs.Fields("Til").Value = DBNull.Value
                rs.Update()
            End If
            rs.MoveNext()
        End While

        rs = New ADODB.Recordset
        rs.Open("Select * From TSkjema", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until rs.EOF
            If Not IsDBNull(rs.Fields("Ut").Value) Then
                dTemp = Format(rs.Fields("Ferdig").Value, "Short Date") & " " & Format(rs.Fields("Ut").Value, "Short Time")
                rs.Fields("Ferdig").Value = dTemp
                rs.Fields("Ut").Value = DBNull.Value
                rs.Update()
            End If
            rs.MoveNext()
        Loop
    End Sub

    Private Sub Sub_008()
        Dim i As Integer = 1
        ' Errors are swallowed so that an existing Prioritet column does not stop the step.
        Try
            LabCon.Execute("alter table TSkjema add Prioritet int DEFAULT 0")
        Catch ex As Exception
        End Try

        Try
            LabCon.Execute("Update TSkjema Set Prioritet=0 Where Prioritet IS NULL")
        Catch ex As Exception
        End Try

        Dim rs As New ADODB.Recordset
        rs.Open("SELECT ID,Prioritet FROM TSkjema WHERE (((TSkjema.StandardOrdre)<>0))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While rs.EOF = False
            ' Standard orders get priorities 1, 2, 3 and so on, in the order the recordset returns
            ' them; all other rows keep 0.
            rs.Fields("Prioritet").Value = i
            rs.Update()
            i = i + 1
            rs.MoveNext()
        End While
    End Sub

    Private Sub Sub_009()

        Try
            ' Each ALTER has its own Try, so a column already present in one table does not block
            ' the other; if the Faktura ALTER fails, its Update is skipped as well.
            LabCon.Execute("ALTER TABLE Company ADD FaktGebyr Money DEFAULT 0")
        Catch ex As Exception
        End Try
        Try
            LabCon.Execute("ALTER TABLE Faktura ADD FaktGebyr Money DEFAULT 0")
            LabCon.Execute("Update Faktura SET FaktGebyr = 0")
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Sub_010()

        Try
            LabCon.Execute("alter table Worker add Grafikk bit DEFAULT 0")
            ' Existing workers get Grafikk set to 1, while the default of 0 applies only to rows
            ' inserted later.
            LabCon.Execute("Update Worker Set Grafikk =1")
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Sub_011()

        ' The transaction makes the merge all-or-nothing: any error rolls back every updated row
        ' and is rethrown, so StartBase does not record version 11.
        LabCon.BeginTrans()
        Try
            Dim rs As New ADODB.Recordset
            rs.Open("SELECT ID, Kommentar, NotaTekst FROM TSkjema WHERE (NOT (NotaTekst LIKE '') OR NOT (NotaTekst IS NULL))", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            If rs.EOF = False Then
                While rs.EOF = False
                    If Len(mod_Main.BStr(rs.Fields("Notatekst").Value)) > 0 Then
                        If Len(mod_Main.BStr(rs.Fields("Kommentar").Value)) > 0 Then
                            ' NotaTekst is appended to Kommentar on a new line, so Kommentar "A"
                            ' and NotaTekst "B" become "A", CRLF, "B"; an empty Kommentar is
                            ' simply replaced.
                            rs.Fields("Kommentar").Value = rs.Fields("Kommentar").Value & vbCrLf & rs.Fields("Notatekst").Value
                        Else
                            rs.Fields("Kommentar").Value = rs.Fields("Notatekst").Value
                        End If
                        rs.Update()
                    End If
                    rs.MoveNext()
                End While
                rs.Close()
            End If



        Catch ex As Exception
            LabCon.RollbackTrans()
            Throw
        End Try
        LabCon.CommitTrans()
    End Sub

    ''' <summary>
    ''' Empties the LabCon Postnr table and refills it row by row from the Postnr table of
    ''' Options.mdb in the application folder, copying six columns. With _auto True, as when called
    ''' from StartBase, errors are rethrown; with False, a message box shows either completion or
    ''' the error.
    ''' </summary>
    Public Sub OppdaterPostnr(Optional ByVal _auto As Boolean = True)

        Try
            Application.UseWaitCursor = True
            Application.DoEvents()

            OptCon = New ADODB.Connection()
            OptCon.ConnectionString = "Provider=MSDataShape;Data Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path() & "Options.mdb;Persist Security Info=False"
            OptCon.Open()

            ' The delete comes before the source is read, so if Options.mdb holds no postal codes
            ' the LabCon table is left empty.
            LabCon.Execute("Delete From Postnr")

            Dim rsOpt As New ADODB.Recordset
            rsOpt.Open("Select * From Postnr Order By Postnr", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsOpt.EOF = False Then

                Dim rs As New ADODB.Recordset
                rs.Open("Select * From Postnr", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)


                While rsOpt.EOF = False
                    rs.AddNew()
                    rs.Fields("Postnr").Value = rsOpt.Fields("Postnr").Value
                    rs.Fields("Poststedsnavn").Value = rsOpt.Fields("Poststedsnavn").Value
                    rs.Fields("Kommunekode").Value = rsOpt.Fields("Kommunekode").Value
                    rs.Fields("Kommunenavn").Value = rsOpt.Fields("Kommunenavn").Value
                    rs.Fields("Kommune").Value = rsOpt.Fields("Kommune").Value
                    rs.Fields("Fylke").Value = rsOpt.Fields("Fylke").Value
                    rs.Update()
                    rsOpt.MoveNext()
                End While

            End If

            ' The wait cursor is reset on both the success path and the error path, and DoEvents
            ' lets the change show before any message box.
            Application.UseWaitCursor = False
            Application.DoEvents()
            If _auto = False Then MessageBox.Show("Oppdatering av postnr register ferdig", "Oppdater", MessageBoxButtons.OK)

        Catch ex As Exception
            Application.UseWaitCursor = False
            Application.DoEvents()
            If _auto Then Throw
            MessageBox.Show(ex.Message, "Oppdater", MessageBoxButtons.OK)
        End Try
    End Sub

#End Region

End Module
