' Stand-in for ADODB (Microsoft ActiveX Data Objects 2.x, a COM library not to be had here): the
' Connection with its Properties and Errors, and the enums the program names. Every database is a
' SQLite file reached through Mono.Data.Sqlite: "Provider=SQLOLEDB;Data Source=FOLDER;Initial
' Catalog=NAME" is FOLDER/NAME.mdb (the "server" is the folder), a Jet provider's Data Source=FILE is FILE.
Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    Public Enum CursorTypeEnum
        adOpenUnspecified = -1
        adOpenForwardOnly = 0
        adOpenKeyset = 1
        adOpenDynamic = 2
        adOpenStatic = 3
    End Enum
    Public Enum LockTypeEnum
        adLockUnspecified = -1
        adLockReadOnly = 1
        adLockPessimistic = 2
        adLockOptimistic = 3
    End Enum
    Public Enum CursorLocationEnum
        adUseServer = 2
        adUseClient = 3
    End Enum
    Public Enum ObjectStateEnum
        adStateClosed = 0
        adStateOpen = 1
    End Enum
    Public Enum EditModeEnum
        adEditNone = 0
        adEditInProgress = 1
        adEditAdd = 2
    End Enum
    Public Enum SearchDirectionEnum
        adSearchBackward = -1
        adSearchForward = 1
    End Enum
    Public Enum SchemaEnum
        adSchemaCatalogs = 1
    End Enum
    Public Enum StreamTypeEnum
        adTypeBinary = 1
        adTypeText = 2
    End Enum
    Public Enum SaveOptionsEnum
        adSaveCreateNotExist = 1
        adSaveCreateOverWrite = 2
    End Enum
    Public Enum ParameterDirectionEnum
        adParamInput = 1
    End Enum
    Public Enum DataTypeEnum
        adEmpty = 0
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adDecimal = 14
        adTinyInt = 16
        adUnsignedTinyInt = 17
        adBigInt = 20
        adGUID = 72
        adBinary = 128
        adChar = 129
        adNumeric = 131
        adDBTime = 134
        adDBTimeStamp = 135
        adVarWChar = 202
        adLongVarWChar = 203
        adVarBinary = 204
        adLongVarBinary = 205
    End Enum

    Public Class [Error]
        Public Property Description As String
        Public Property Number As Integer
        Public Property SQLState As String = ""
        Public Property Source As String = "ADODB"
    End Class

    Public Class Errors
        Inherits ObjectModel.Collection(Of [Error])
    End Class

    Public Class [Property]
        Public Property Name As String
        Public Property Value As Object
    End Class

    ''' <summary>Named values; a name not yet set is added on first use (the connection's keys, a column's settings).</summary>
    Public Class Properties
        Friend ReadOnly List As New List(Of [Property])
        Default Public ReadOnly Property Item(Index As Object) As [Property]
            Get
                If Not TypeOf Index Is String Then Return List(CInt(Index))
                Dim p = List.Find(Function(x) String.Equals(x.Name, Index, StringComparison.OrdinalIgnoreCase))
                ' A name not in the list adds a new Property here, where ADO's Properties
                ' collection raises error 3265 because the item cannot be found.
                If p Is Nothing Then p = New [Property] With {.Name = Index} : List.Add(p)
                Return p
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property
    End Class

    ''' <summary>One SQLite connection per file, shared by every Connection on that file, so that a
    ''' transaction on one of them never locks the others out (SQL Server locks rows, SQLite the file).</summary>
    Friend Class Db
        Private Shared ReadOnly Pool As New Dictionary(Of String, Db)(StringComparer.OrdinalIgnoreCase)
        Private Cn As SqliteConnection, Key As String, Refs As Integer, BitCols As HashSet(Of String)
        Friend ReadOnly Saves As New Stack(Of String)
        Friend Counter As Integer

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(LikeFunction))
        End Sub

        Shared Function Attach(file As String) As Db
            Dim k = Path.GetFullPath(file), d As Db = Nothing
            If Not Pool.TryGetValue(k, d) Then
                d = New Db With {.Key = k, .Cn = New SqliteConnection("Data Source=" & k)}
                d.Cn.Open()
                Pool(k) = d
            End If
            d.Refs += 1
            Return d
        End Function

        Sub Detach()
            Refs -= 1
            If Refs > 0 Then Return
            Pool.Remove(Key)
            Cn.Dispose()
        End Sub

        ''' <summary>Runs sql with the parameters @p0, @p1...; a query (cols given) also returns its
        ''' columns and its rows, typed as ADO types them. Returns the number of rows (affected).</summary>
        Function Run(sql As String, ps As IList(Of Object), Optional cols As List(Of Col) = Nothing, Optional rows As List(Of Object()) = Nothing) As Integer
            Using cmd = Cn.CreateCommand()
                cmd.CommandText = sql
                If ps IsNot Nothing Then
                    For i = 0 To ps.Count - 1
                        cmd.Parameters.Add(New SqliteParameter("@p" & i, Sqlite.ToDb(ps(i))))
                    Next
                End If
                If cols Is Nothing Then
                    If Regex.IsMatch(sql, "^\s*(ALTER|CREATE|DROP)\b", RegexOptions.IgnoreCase) Then BitCols = Nothing
                    Return cmd.ExecuteNonQuery()
                End If
                Using r = cmd.ExecuteReader()
                    Dim st = r.GetSchemaTable()
                    For i = 0 To r.FieldCount - 1 ' (SQLite names a column of a parenthesized join "ID:1" where "ID" recurs)
                        Dim s = st.Rows(i)
                        cols.Add(New Col With {.Name = Regex.Replace(r.GetName(i), ":\d+$", ""), .Table = s("BaseTableName") & "", .Base = s("BaseColumnName") & "",
                                               .IsKey = True.Equals(s("IsKey")), .Type = Sqlite.TypeOfDecl(s("DataTypeName") & "")})
                    Next
                    While r.Read()
                        Dim a(r.FieldCount - 1) As Object
                        For i = 0 To a.Length - 1
                            Try
                                a(i) = r.GetValue(i)
                            Catch ex As Exception ' text Mono cannot read as the declared type (a datetime as '01/05/2024')
                                a(i) = r.GetString(i)
                            End Try
                            a(i) = Sqlite.Coerce(a(i), cols(i).Type)
                        Next
                        rows.Add(a)
                    End While
                End Using
                Sqlite.TypeExpressions(cols, rows)
                Return rows.Count
            End Using
        End Function

        ''' <summary>The names of the bit columns of every table (for the "= -1" rule of the SQL translation).</summary>
        Function Bits() As HashSet(Of String)
            If BitCols IsNot Nothing Then Return BitCols
            BitCols = New HashSet(Of String)(StringComparer.OrdinalIgnoreCase)
            Dim ts As New List(Of Object())
            Run("SELECT name FROM sqlite_master WHERE type='table'", Nothing, New List(Of Col), ts)
            For Each t In ts
                Dim cs As New List(Of Object())
                Run("PRAGMA table_info(""" & t(0) & """)", Nothing, New List(Of Col), cs)
                For Each c In cs
                    If Sqlite.TypeOfDecl(c(2) & "") = DataTypeEnum.adBoolean Then BitCols.Add(c(1))
                Next
            Next
            Return BitCols
        End Function
    End Class

    Public Class Connection
        Friend Db As Db
        Private Opened As Boolean, Depth As Integer, Folder As String
        Public Property CursorLocation As CursorLocationEnum = CursorLocationEnum.adUseServer
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Errors As New Errors
        Public ReadOnly Property Properties As New Properties

        Public Property ConnectionString As String
            Get
                Return String.Join(";", From p In Properties.List Where p.Value & "" <> "" Select p.Name & "=" & p.Value)
            End Get
            Set(value As String)
                Properties.List.Clear()
                For Each kv In (value & "").Split(";"c)
                    Dim i = kv.IndexOf("="c)
                    If i > 0 Then Properties(kv.Substring(0, i).Trim()).Value = kv.Substring(i + 1).Trim()
                Next
            End Set
        End Property

        Public Property Provider As String
            Get
                Return Properties("Provider").Value & ""
            End Get
            Set(value As String)
                Properties("Provider").Value = value
            End Set
        End Property

        Public ReadOnly Property State As Integer
            Get
                Return If(Opened, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Private Function Key(name As String) As String
            Return (Properties(name).Value & "").Trim()
        End Function

        ''' <summary>The SQLite file the connection string names; "" for a server without a catalog.
        ''' Sets Folder for a SQL Server provider.</summary>
        Friend Function Target() As String
            Dim prov = Key("Provider")
            If prov.IndexOf("MSDataShape", StringComparison.OrdinalIgnoreCase) >= 0 Then prov = Key("Data Provider")
            Dim src = Key("Data Source").Replace("\"c, Path.DirectorySeparatorChar)
            Folder = Nothing
            If Not prov.StartsWith("SQL", StringComparison.OrdinalIgnoreCase) Then Return src
            Folder = src
            Return If(Key("Initial Catalog") = "", "", Path.Combine(src, Key("Initial Catalog") & ".mdb"))
        End Function

        ''' <summary>
        ''' Takes no arguments here, while ADO's Open also accepts the connection string, user ID,
        ''' password and options.
        ''' </summary>
        Public Sub Open()
            If Opened Then Throw Ado.Err(3705, "Operation is not allowed when the object is open.")
            Try
                Dim f = Target()
                If Folder IsNot Nothing AndAlso (Folder = "" OrElse Not Directory.Exists(Folder)) Then
                    Throw New IOException("[DBNETLIB][ConnectionOpen (Connect()).]SQL Server does not exist or access denied.")
                End If
                If Folder Is Nothing AndAlso f = "" Then Throw New IOException("Data source name not found and no default driver specified.")
                If f <> "" AndAlso Not File.Exists(f) Then
                    Throw New IOException(If(Folder Is Nothing, "Could not find file '" & f & "'.",
                        "Cannot open database """ & Key("Initial Catalog") & """ requested by the login. The login failed."))
                End If
                If f <> "" Then Db = Db.Attach(f)
            Catch ex As Exception
                Throw Fail(ex)
            End Try
            Opened = True
        End Sub

        Public Sub Close()
            If Not Opened Then Throw Ado.Err(3704, "Operation is not allowed when the object is closed.")
            ' Open transactions are rolled back here before closing, whereas ADO raises an error
            ' when Close is called while a transaction is in progress.
            While Depth > 0
                RollbackTrans()
            End While
            If Db IsNot Nothing Then Db.Detach()
            Db = Nothing
            Opened = False
        End Sub

        ''' <summary>Runs a statement; a query gives an open Recordset, anything else a closed one.</summary>
        Public Function Execute(CommandText As String, Optional ByRef RecordsAffected As Object = Nothing, Optional Options As Integer = -1) As Recordset
            ' Options is ignored here, so a value such as adExecuteNoRecords or adCmdTable changes
            ' nothing, and only the leading keyword of the translated text decides whether a
            ' Recordset is loaded.
            Dim rs As New Recordset
            Dim sql = Translate(CommandText)
            If sql Is Nothing Then
                RecordsAffected = 0
            ElseIf Regex.IsMatch(sql, "^\s*\(*\s*(SELECT|WITH|PRAGMA)\b", RegexOptions.IgnoreCase) Then
                rs.Load(Me, sql, Nothing)
                RecordsAffected = rs.RecordCount
            Else
                RecordsAffected = Run(sql, Nothing)
            End If
            Return rs
        End Function

        Public Function BeginTrans() As Integer
            Dim sp = "ado" & Base().Counter
            Db.Counter += 1
            Run("SAVEPOINT " & sp, Nothing)
            Db.Saves.Push(sp)
            Depth += 1
            ' Returns the number of savepoints held on the shared file, which includes those begun
            ' by other Connections on it, while ADO's BeginTrans returns this connection's own
            ' nesting level.
            Return Db.Saves.Count
        End Function

        Public Sub CommitTrans()
            Run("RELEASE " & EndTrans(), Nothing)
        End Sub

        Public Sub RollbackTrans()
            Dim sp = EndTrans()
            Run("ROLLBACK TO " & sp & "; RELEASE " & sp, Nothing)
        End Sub

        Private Function EndTrans() As String
            If Depth = 0 OrElse Base().Saves.Count = 0 Then Throw New COMException("No transaction is active.", &H8004D00E)
            Depth -= 1
            Return Db.Saves.Pop()
        End Function

        ''' <summary>adSchemaCatalogs: the databases (*.mdb files) in the server's folder, in CATALOG_NAME.</summary>
        Public Function OpenSchema(Schema As SchemaEnum) As Recordset
            ' The Schema argument is not read here, so every schema type gives this catalog list,
            ' whereas ADO returns a different rowset for each schema type and also takes Criteria
            ' and SchemaID.
            If Not Opened Then Throw Ado.Err(3704, "Operation is not allowed when the object is closed.")
            Dim rows As New List(Of Object())
            Dim dir = If(Folder, Path.GetDirectoryName(Path.GetFullPath(Target())))
            For Each f In Directory.GetFiles(dir, "*.mdb").OrderBy(Function(x) x)
                rows.Add(New Object() {Path.GetFileNameWithoutExtension(f), DBNull.Value})
            Next
            Dim rs As New Recordset
            rs.Load(Me, Nothing, Nothing, New List(Of Col) From {
                New Col With {.Name = "CATALOG_NAME", .Type = DataTypeEnum.adVarWChar},
                New Col With {.Name = "DESCRIPTION", .Type = DataTypeEnum.adVarWChar}}, rows)
            Return rs
        End Function

        Private Function Base() As Db
            If Not Opened Then Throw Ado.Err(3704, "Operation is not allowed when the object is closed.")
            If Db Is Nothing Then Throw Fail(New IOException("No database (Initial Catalog) is selected."))
            Return Db
        End Function

        Friend Function Translate(sql As String) As String
            Return SqlText.ToSqlite(sql, Base().Bits())
        End Function

        Friend Function Run(sql As String, ps As IList(Of Object), Optional cols As List(Of Col) = Nothing, Optional rows As List(Of Object()) = Nothing) As Integer
            Dim d = Base()
            Try
                Return d.Run(sql, ps, cols, rows)
            Catch ex As Exception
                Throw Fail(ex)
            End Try
        End Function

        ''' <summary>Records the error in Errors and gives it as the COM error ADO raises.</summary>
        Friend Function Fail(ex As Exception) As Exception
            If TypeOf ex Is COMException Then Return ex
            Errors.Clear()
            Errors.Add(New [Error] With {.Description = ex.Message, .Number = &H80004005, .Source = "Microsoft OLE DB Provider"})
            Return New COMException(ex.Message, &H80004005)
        End Function
    End Class

    Friend Module Ado
        ''' <summary>An ADO error (number as in ADO's ErrorValueEnum, which VB's Err.Number shows).</summary>
        Function Err(number As Integer, message As String) As COMException
            Return New COMException(message, &H800A0000 Or number)
        End Function
    End Module
End Namespace
