' Runs SQL through ADO on the shared LabCon connection or on a connection passed in, and converts
' type codes between the db* constants below, ADO DataTypeEnum values and SQL Server type names.
' The sqlExecute and sqlGet* helpers trap their own errors. When asked, they show each entry of
' the connection's Errors collection in a message box, then clear Err and return a fixed fallback,
' so callers learn of failure only through that value. SQLFix escapes text before it is spliced
' into such SQL. CheckBackup reads SQL Server's msdb backup history for the database named by
' LabCon's Initial Catalog and warns the user when no recent backup is found.
Option Strict Off
Option Explicit On
Module modODBC
	Public GlbNoAutoIncrement As Boolean
    Public adoxCat As ADOX.Catalog
	
	' The following describe the sizes and enumerated types found in the
    ' Microsoft Access User Guide Version 2 Appendix C, Tables 1 and 2
    ' Data Types as Column Sizes	
	
	Public Const dbBigInt As Short = 16
	''' <summary>
	''' These codes are the keys matched by jetDatatypeToSQL and jetDatatypeToADOX. Every value is
	''' distinct, so each Case branch in those functions can be reached.
	''' </summary>
	Public Const dbBinary As Short = 9
	Public Const dbBoolean As Short = 1
	Public Const dbByte As Short = 2
	Public Const dbChar As Short = 18
	Public Const dbCurrency As Short = 5
	Public Const dbDate As Short = 8
	Public Const dbDecimal As Short = 20
	Public Const dbDouble As Short = 7
	Public Const dbFloat As Short = 21
	Public Const dbGUID As Short = 15
	Public Const dbInteger As Short = 3
	Public Const dbLong As Short = 4
	Public Const dbLongBinary As Short = 11
	Public Const dbMemo As Short = 12
	Public Const dbNumeric As Short = 19
	Public Const dbSingle As Short = 6
	Public Const dbText As Short = 10
	Public Const dbTime As Short = 22
	Public Const dbTimeStamp As Short = 23
    Public Const dbVarBinary As Short = 17


    ''' <summary>
    ''' Runs a statement that returns no rows on LabCon; lRecAf is passed ByRef to Execute, so the
    ''' caller receives the affected-row count. Returns True on success and False on any error. Only
    ''' errors the connection recorded in LabCon.Errors are shown, so a failure that adds nothing to
    ''' that collection shows no message.
    ''' </summary>
    Function sqlExecute(ByVal strSQL As String, Optional ByRef lRecAf As Integer = Nothing, Optional ByVal bErrorHandler As Boolean = True) As Boolean
        On Error GoTo ErrHandler
        LabCon.Execute(strSQL, lRecAf)
        ' Returning here keeps the success path from falling through into the handler label below.
        Return True
ErrHandler:
        If bErrorHandler Then
            Dim adoError As ADODB.Error
            For Each adoError In LabCon.Errors
                MsgBox(adoError.Description & vbLf & adoError.Number & vbLf & adoError.SQLState, MsgBoxStyle.Critical, "RALLAVIK")
            Next

        End If
        ' Clearing Err means the caller sees only the False result, not the trapped error.
        Err.Clear()
        Return False
    End Function
    ''' <summary>
    ''' Returns the first column of the first row as text, using tmpADOCon when given and LabCon
    ''' otherwise. No rows and any failure both give an empty string, so the result cannot tell them
    ''' apart. For example, SELECT name FROM t WHERE id = 7 returns that name, or an empty string
    ''' when id 7 does not exist.
    ''' </summary>
    Function sqlGetString(ByVal strSQL As String, Optional ByVal bErrorHandler As Boolean = True, Optional ByVal tmpADOCon As ADODB.Connection = Nothing) As String
        Dim tmpRs As ADODB.Recordset
        Dim adoError As ADODB.Error
        Dim sString As String
        On Error GoTo ErrHandler

        ' The Is Nothing test catches the default argument, so an omitted connection means LabCon.
        If IsReference(tmpADOCon) = False Or tmpADOCon Is Nothing Then tmpADOCon = LabCon
        tmpRs = tmpADOCon.Execute(strSQL)
        ' EOF and BOF are both true only for an empty recordset; otherwise the cursor sits on the
        ' first row.
        If Not (tmpRs.EOF And tmpRs.BOF) Then
            ' Assigning a NULL value to the String variable raises a conversion error, which goes
            ' to the handler and also ends in an empty string.
            sString = tmpRs.Fields.Item(0).Value
        Else
            sString = ""
        End If
        ' Only the first field of the first row is read before the recordset is closed and
        ' released.
        tmpRs.Close()
        tmpRs = Nothing
        Return sString
ErrHandler:
        If bErrorHandler Then
            For Each adoError In tmpADOCon.Errors
                MsgBox(adoError.Description & vbLf & adoError.Number & vbLf & adoError.SQLState, MsgBoxStyle.Critical, "RALLAVIK")
            Next
        End If
        Err.Clear()
        Return ""
    End Function

    ''' <summary>
    ''' Does the same lookup as sqlGetString, but returns the value as Object with its original
    ''' type, so a NULL comes back as DBNull instead of failing. An empty result and a failure both
    ''' return the empty string, which a caller must not mistake for a stored empty value.
    ''' </summary>
    Function sqlGet(ByVal strSQL As String, Optional ByVal bErrorHandler As Boolean = True, Optional ByVal tmpADOCon As ADODB.Connection = Nothing) As Object
        Dim tmpRs As ADODB.Recordset
        Dim adoError As ADODB.Error
        On Error GoTo ErrHandler
        Dim retVal As Object

        If IsReference(tmpADOCon) = False Or tmpADOCon Is Nothing Then tmpADOCon = LabCon

        tmpRs = tmpADOCon.Execute(strSQL)
        If Not (tmpRs.EOF And tmpRs.BOF) Then
            retVal = tmpRs.Fields.Item(0).Value
        Else
            retVal = ""
        End If
        tmpRs.Close()
        tmpRs = Nothing
        Return retVal
ErrHandler:
        If bErrorHandler Then
            For Each adoError In tmpADOCon.Errors
                MsgBox(adoError.Description & vbLf & adoError.Number & vbLf & adoError.SQLState, MsgBoxStyle.Critical, "RALLAVIK")
            Next
        End If
        Err.Clear()
        Return ""
    End Function
    ''' <summary>
    ''' Works like sqlGet, except that no rows and any failure both return 0, so a COUNT query can
    ''' go straight into arithmetic. A NULL in the first field still comes back as DBNull. For
    ''' example, a SUM over zero matching rows returns one row holding NULL, which gives DBNull,
    ''' while a query that returns no rows gives 0.
    ''' </summary>
    Function sqlGetNumber(ByVal strSQL As String, Optional ByVal bErrorHandler As Boolean = True, Optional ByVal tmpADOCon As ADODB.Connection = Nothing) As Object
        Dim tmpRs As ADODB.Recordset
        Dim adoError As ADODB.Error
        On Error GoTo ErrHandler
        Dim retVal As Object

        If IsReference(tmpADOCon) = False Or tmpADOCon Is Nothing Then tmpADOCon = LabCon

        tmpRs = tmpADOCon.Execute(strSQL)
        If Not (tmpRs.EOF And tmpRs.BOF) Then
            retVal = tmpRs.Fields.Item(0).Value
        Else
            retVal = 0
        End If
        tmpRs.Close()
        tmpRs = Nothing
        Return retVal
ErrHandler:
        If bErrorHandler Then
            For Each adoError In tmpADOCon.Errors
                MsgBox(adoError.Description & vbLf & adoError.Number & vbLf & adoError.SQLState, MsgBoxStyle.Critical, "RALLAVIK")
            Next
        End If
        Err.Clear()
        Return 0
    End Function

    Sub DebugPrintObjProperties(ByVal obj As Object)

        Dim i As Short

        For i = 0 To obj.Properties.Count - 1

        Next i

    End Sub
    Sub DebugPrintFields(ByVal rs As ADODB.Recordset)

        Dim i As Short

        For i = 0 To rs.Fields.Count - 1
            If Not IsDBNull(rs.Fields(i).Value) Then
            End If
        Next i

    End Sub
    ''' <summary>
    ''' Prepares text for a single-quoted SQL literal, so it's becomes it''s. Each pipe is swapped
    ''' for the text "' + CHAR(124) + '", so a|b becomes a' + CHAR(124) + 'b.
    ''' </summary>
    Public Function SQLFix(ByVal sSQL As String) As String
        Dim sTemp As String
        ' Quotes are doubled before pipes are replaced, so the quotes added by the CHAR(124)
        ' splice are not doubled again. Example: a'|b becomes a''|b and then a''' + CHAR(124) +
        ' 'b. In the reverse order the splice's own quotes would be doubled and break the
        ' concatenation.
        sTemp = Replace(sSQL, "'", "''")
        SQLFix = Replace(sTemp, "|", "' + CHAR(124) + '")
    End Function


    ''' <summary>
    ''' Searches msdb.dbo.backupset for a backup of the current database that finished between three
    ''' days before today and tomorrow, and shows a warning when none is found. On Error Resume Next
    ''' suppresses errors, so a query that cannot run does not stop the caller.
    ''' </summary>
    Public Function CheckBackup() As Integer

        'Denne funksjonen sjekker om det har blitt utført backup innen de siste 3 dagene.

        On Error Resume Next
        ' Starts False, so the warning appears only when a check below sets it.
        Dim bNoBackup As Boolean
        Dim sSQL As String
        'Sjekker om det finnes en backup innen de 3 siste dagene
        sSQL = "SELECT backup_finish_date as backupdate " & "FROM msdb.dbo.backupset " & "WHERE " & "backup_finish_date BETWEEN " & sqlDato(DateAdd(DateInterval.Day, -3, Today)) & " AND " & sqlDato(DateAdd(DateInterval.Day, 1, Today)) & " AND database_name = '" & Replace(LabCon.Properties("Initial Catalog").Value & "", "'", "''") & "'"
        Dim rsCheck As New ADODB.Recordset
        ' A forward-only, read-only cursor is enough because only the first row is inspected.
        rsCheck.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        ' No row at all, or a first row whose date is NULL, counts as no backup.
        If Not rsCheck.EOF Then
            If IsDBNull(rsCheck.Fields("backupdate").Value) Then bNoBackup = True
        Else
            bNoBackup = True
        End If
        rsCheck.Close()
        rsCheck = Nothing


        If bNoBackup Then
            MsgBox("Det har ikke blitt tatt sikkerhetskopi de siste 3 dagene !" & vbCrLf & "Vennligst kontakt systemadministrator dersom du trenger hjelp med denne operasjonen.", MsgBoxStyle.Exclamation)
        End If

    End Function

    Sub _MkFd(ByVal TBNm As String, ByVal Nm As String, ByVal Tpe As Object, ByVal Lng As Integer, ByVal Auto As Boolean, Optional ByVal bAlNull As Boolean = True, Optional ByVal bAlZeroLen As Boolean = True, Optional ByVal varDefaultVal As Object = "")

    End Sub
    ''' <summary>
    ''' Maps an ADO DataTypeEnum value to a SQL Server type name without length or precision; for
    ''' example, adVarWChar gives nvarchar. Types not listed leave the result as vbNullString.
    ''' adBigInt shares int with adInteger, and adDate and adDBTime both give datetime. The ByRef
    ''' argument is only read.
    ''' </summary>
    Private Function FormatDataTypeAccToSQL(ByRef VarType_Renamed As Short) As String
        Dim strSQL As String
        strSQL = vbNullString
        Select Case VarType_Renamed
            Case ADODB.DataTypeEnum.adInteger
                strSQL = "int"
            Case ADODB.DataTypeEnum.adSingle
                strSQL = "real"
            Case ADODB.DataTypeEnum.adCurrency
                strSQL = "money"
            Case ADODB.DataTypeEnum.adDecimal
                strSQL = "decimal"
            Case ADODB.DataTypeEnum.adDouble
                strSQL = "float"
            Case ADODB.DataTypeEnum.adGUID
                strSQL = "uniqueidentifier"
            Case ADODB.DataTypeEnum.adNumeric
                strSQL = "numeric"
            Case ADODB.DataTypeEnum.adBinary
                strSQL = "binary"
            Case ADODB.DataTypeEnum.adBoolean
                strSQL = "bit"
            Case ADODB.DataTypeEnum.adChar
                strSQL = "char"
            Case ADODB.DataTypeEnum.adVarWChar
                strSQL = "nvarchar"
            Case ADODB.DataTypeEnum.adDate
                strSQL = "datetime"
            Case ADODB.DataTypeEnum.adDBTime
                strSQL = "datetime"
            Case ADODB.DataTypeEnum.adDBTimeStamp
                strSQL = "timestamp"
            Case ADODB.DataTypeEnum.adLongVarBinary
                strSQL = "image"
            Case ADODB.DataTypeEnum.adVarBinary
                strSQL = "varbinary"
            Case ADODB.DataTypeEnum.adBigInt
                strSQL = "int"
            Case ADODB.DataTypeEnum.adSmallInt
                strSQL = "smallint"
            Case ADODB.DataTypeEnum.adLongVarWChar
                strSQL = "ntext"
        End Select
        Return strSQL
    End Function

    ''' <summary>
    ''' Maps one of the db* codes above to a SQL Server type name without length; for example,
    ''' dbText (10) gives nvarchar and dbMemo (12) gives ntext. dbDouble and dbFloat both give
    ''' float, and dbDate and dbTime both give datetime. Any other code gives an empty string.
    ''' </summary>
    Private Function jetDatatypeToSQL(ByVal Tpe As Object) As String
        Select Case Tpe
            Case dbBigInt
                jetDatatypeToSQL = "bigint"
            Case dbBinary
                jetDatatypeToSQL = "binary"
            Case dbBoolean
                jetDatatypeToSQL = "bit"
            Case dbByte
                jetDatatypeToSQL = "tinyint"
            Case dbChar
                jetDatatypeToSQL = "char"
            Case dbCurrency
                jetDatatypeToSQL = "money"
            Case dbDate
                jetDatatypeToSQL = "datetime"
            Case dbDecimal
                jetDatatypeToSQL = "decimal"
            Case dbDouble
                jetDatatypeToSQL = "float"
            Case dbFloat
                jetDatatypeToSQL = "float"
            Case dbGUID
                jetDatatypeToSQL = "uniqueidentifier"
            Case dbInteger
                jetDatatypeToSQL = "smallint"
            Case dbLong
                jetDatatypeToSQL = "int"
            Case dbLongBinary
                jetDatatypeToSQL = "image"
            Case dbMemo
                jetDatatypeToSQL = "ntext"
            Case dbNumeric
                jetDatatypeToSQL = "numeric"
            Case dbSingle
                jetDatatypeToSQL = "real"
            Case dbText
                jetDatatypeToSQL = "nvarchar"
            Case dbTime
                jetDatatypeToSQL = "datetime"
            Case dbTimeStamp
                jetDatatypeToSQL = "timestamp"
            Case dbVarBinary
                jetDatatypeToSQL = "varbinary"
            Case Else
                jetDatatypeToSQL = ""
        End Select
    End Function

    ''' <summary>
    ''' Maps the same db* codes to ADO DataTypeEnum values; dbDouble and dbFloat both give adDouble,
    ''' and dbBigInt gives adInteger. An unknown code returns DBNull.Value instead of a number,
    ''' which the Object return type allows, so callers should test the result with IsDBNull before
    ''' using it as a type.
    ''' </summary>
    Public Function jetDatatypeToADOX(ByVal Tpe As Object) As Object
        Select Case Tpe
            Case dbBigInt
                jetDatatypeToADOX = ADODB.DataTypeEnum.adInteger
            Case dbBinary
                jetDatatypeToADOX = ADODB.DataTypeEnum.adBinary
            Case dbBoolean
                jetDatatypeToADOX = ADODB.DataTypeEnum.adBoolean
            Case dbByte
                jetDatatypeToADOX = ADODB.DataTypeEnum.adTinyInt
            Case dbChar
                jetDatatypeToADOX = ADODB.DataTypeEnum.adChar
            Case dbCurrency
                jetDatatypeToADOX = ADODB.DataTypeEnum.adCurrency
            Case dbDate
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDate
            Case dbDecimal
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDecimal
            Case dbDouble
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDouble
            Case dbFloat
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDouble
            Case dbGUID
                jetDatatypeToADOX = ADODB.DataTypeEnum.adGUID
            Case dbInteger
                jetDatatypeToADOX = ADODB.DataTypeEnum.adSmallInt
            Case dbLong
                jetDatatypeToADOX = ADODB.DataTypeEnum.adInteger
            Case dbLongBinary
                jetDatatypeToADOX = ADODB.DataTypeEnum.adLongVarBinary
            Case dbMemo
                jetDatatypeToADOX = ADODB.DataTypeEnum.adLongVarWChar
            Case dbNumeric
                jetDatatypeToADOX = ADODB.DataTypeEnum.adNumeric
            Case dbSingle
                jetDatatypeToADOX = ADODB.DataTypeEnum.adSingle
            Case dbText
                jetDatatypeToADOX = ADODB.DataTypeEnum.adVarWChar
            Case dbTime
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDBTime
            Case dbTimeStamp
                jetDatatypeToADOX = ADODB.DataTypeEnum.adDBTimeStamp
            Case dbVarBinary
                jetDatatypeToADOX = ADODB.DataTypeEnum.adVarBinary
            Case Else
                jetDatatypeToADOX = System.DBNull.Value
        End Select
    End Function
    Sub addCol(ByVal TBNm As String, ByVal strIDName As String, ByVal Tpe As Object, ByVal iLength As Integer, ByVal bIdentity As Boolean, ByVal bAllowNull As Boolean, Optional ByVal lngIdentitySeed As Long = 1, Optional ByVal lngIdentityIncrement As Long = 1)

    End Sub
End Module
