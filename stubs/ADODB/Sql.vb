' Stand-in for ADODB (not to be had here), part 3: what the SQL Server / Jet providers did and SQLite
' does not: the SQL dialect the program writes, values typed as ADO types them, and LIKE for every letter.
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace ADODB
    ''' <summary>A column of a result: its name, where it comes from and its ADO type.</summary>
    Friend Class Col
        Friend Name As String, Table As String = "", Base As String = "", IsKey As Boolean, Type As DataTypeEnum
    End Class

    Friend Module Sqlite
        Private ReadOnly Numbers As DataTypeEnum() = {DataTypeEnum.adInteger, DataTypeEnum.adBigInt, DataTypeEnum.adCurrency, DataTypeEnum.adDouble}
        Private ReadOnly Stored As New Regex("^\d{4}-\d{2}-\d{2} \d{2}:\d{2}:\d{2}$")

        ''' <summary>The ADO type of a declared column type (the schema uses SQL Server's type names).</summary>
        Function TypeOfDecl(decl As String) As DataTypeEnum
            Select Case Regex.Replace(decl.ToLowerInvariant(), "\(.*$", "").Trim()
                Case "" : Return DataTypeEnum.adEmpty
                Case "int", "integer" : Return DataTypeEnum.adInteger
                Case "smallint" : Return DataTypeEnum.adSmallInt
                Case "tinyint" : Return DataTypeEnum.adUnsignedTinyInt
                Case "bigint" : Return DataTypeEnum.adBigInt
                Case "bit", "boolean" : Return DataTypeEnum.adBoolean
                Case "money", "smallmoney", "decimal", "numeric" : Return DataTypeEnum.adCurrency
                Case "float", "double" : Return DataTypeEnum.adDouble
                Case "real", "single" : Return DataTypeEnum.adSingle
                Case "datetime", "date", "smalldatetime" : Return DataTypeEnum.adDate
                Case "image", "blob", "varbinary", "binary" : Return DataTypeEnum.adLongVarBinary
                Case "ntext", "text", "memo" : Return DataTypeEnum.adLongVarWChar
                Case Else : Return DataTypeEnum.adVarWChar
            End Select
        End Function

        ''' <summary>A value as a column of type t holds it (as ADO's providers convert on read and write).</summary>
        Function Coerce(v As Object, t As DataTypeEnum) As Object
            If TypeOf v Is Field Then v = DirectCast(v, Field).Value
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
            If TypeOf v Is String AndAlso CStr(v).Trim() = "" AndAlso t <> DataTypeEnum.adEmpty AndAlso
                t <> DataTypeEnum.adVarWChar AndAlso t <> DataTypeEnum.adLongVarWChar Then Return DBNull.Value
            Select Case t
                Case DataTypeEnum.adInteger : Return CInt(v)
                Case DataTypeEnum.adSmallInt : Return CShort(v)
                Case DataTypeEnum.adUnsignedTinyInt : Return CByte(v)
                Case DataTypeEnum.adBigInt : Return CLng(v)
                Case DataTypeEnum.adBoolean : Return CBool(v)
                Case DataTypeEnum.adCurrency : Return CDec(v)
                Case DataTypeEnum.adDouble : Return CDbl(v)
                Case DataTypeEnum.adSingle : Return CSng(v)
                Case DataTypeEnum.adVarWChar, DataTypeEnum.adLongVarWChar : Return CStr(v)
                Case DataTypeEnum.adDate
                    Dim d As Date
                    If TypeOf v Is Date Then
                        d = v
                    ElseIf TypeOf v Is String Then
                        d = Date.Parse(v, CultureInfo.CurrentCulture, DateTimeStyles.NoCurrentDateDefault)
                    Else
                        d = Date.FromOADate(CDbl(v))
                    End If
                    If d.Date = Date.MinValue Then d = New Date(1899, 12, 30).Add(d.TimeOfDay) ' a time alone, as OLE dates hold it
                    Return New Date(d.Ticks - d.Ticks Mod TimeSpan.TicksPerSecond)
            End Select
            Return v
        End Function

        ''' <summary>A value as it is stored: bit 1/0, dates as 'yyyy-MM-dd HH:mm:ss' text (so that they compare).</summary>
        Function ToDb(v As Object) As Object
            If TypeOf v Is Field Then v = DirectCast(v, Field).Value
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            If TypeOf v Is Date Then Return CDate(v).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
            If TypeOf v Is Decimal Then Return CDbl(v)
            Return If(v, DBNull.Value)
        End Function

        ''' <summary>Types the columns that have no declared type (expressions: Sum, Max, Count...) by
        ''' their values: whole numbers Integer, mixed numbers Double, stored dates Date.</summary>
        Sub TypeExpressions(cols As List(Of Col), rows As List(Of Object()))
            For c = 0 To cols.Count - 1
                If cols(c).Type <> DataTypeEnum.adEmpty Then Continue For
                Dim t = DataTypeEnum.adEmpty
                For Each a In rows
                    Dim v = a(c), k As DataTypeEnum
                    If TypeOf v Is DBNull Then Continue For
                    Select Case System.Type.GetTypeCode(v.GetType())
                        Case TypeCode.Int64 : k = If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, DataTypeEnum.adInteger, DataTypeEnum.adBigInt)
                        Case TypeCode.Int32, TypeCode.Int16 : k = DataTypeEnum.adInteger
                        Case TypeCode.Double, TypeCode.Single : k = DataTypeEnum.adDouble
                        Case TypeCode.Decimal : k = DataTypeEnum.adCurrency
                        Case TypeCode.Boolean : k = DataTypeEnum.adBoolean
                        Case TypeCode.DateTime : k = DataTypeEnum.adDate
                        Case TypeCode.String : k = If(Stored.IsMatch(v), DataTypeEnum.adDate, DataTypeEnum.adVarWChar)
                        Case Else : k = DataTypeEnum.adLongVarBinary
                    End Select
                    If t = DataTypeEnum.adEmpty OrElse t = k Then
                        t = k
                    ElseIf Numbers.Contains(t) AndAlso Numbers.Contains(k) Then
                        t = Numbers(Math.Max(Array.IndexOf(Numbers, t), Array.IndexOf(Numbers, k)))
                    Else
                        t = DataTypeEnum.adVarWChar
                    End If
                Next
                cols(c).Type = t
                If t = DataTypeEnum.adDate Then
                    For Each a In rows
                        If Not TypeOf a(c) Is DBNull Then a(c) = Date.ParseExact(a(c), "yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
                    Next
                ElseIf t <> DataTypeEnum.adVarWChar Then
                    For Each a In rows
                        a(c) = Coerce(a(c), t)
                    Next
                End If
            Next
        End Sub
    End Module

    ''' <summary>The program's SQL (SQL Server and Access dialect) as SQLite reads it. The program's text
    ''' stays as written; this rewrites what SQLite lacks on the way in.</summary>
    Friend Module SqlText
        Private Const Ci As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
        ' sqlDato / sqlDatoTid literals: 'MM/dd/yyyy[ HH:mm[:ss]]' (or #...# in Access SQL); Mono's nb-NO
        ' separates the time with ".", which sqlDatoTid turns into "/" with the date's.
        Private ReadOnly DateLit As New Regex("^['#](\d{1,2})/(\d{1,2})/(\d{4})(?:\s+(\d{1,2})[:/](\d{2})(?:[:/](\d{2}))?)?['#]$")
        ' Outside string literals: pattern, replacement.
        Private ReadOnly Rules As String(,) = {
            {"#\d{1,2}/\d{1,2}/\d{4}(?:\s+\d{1,2}:\d{2}(?::\d{2})?)?#", Nothing},
            {"\bDELETE\s+\*\s+FROM\b", "DELETE FROM"},
            {"\bCONVERT\s*\(\s*\w+\s*(?:\(\s*\d+\s*\))?\s*,", "("},
            {"\bLEFT\s*\(([^(),]+),", "substr($1, 1,"},
            {"(?<![\w.@])(\d+)(?=[A-Z_])", "$1 "}, ' "Prioritet=2Where": a number run into a keyword
            {"\bmsdb\.dbo\.backupset\b", "(SELECT NULL AS backup_finish_date, NULL AS database_name WHERE 0)"}}

        Private Function IsoDate(m As Match) As String
            Dim g = m.Groups
            Return String.Format("'{0}-{1:00}-{2:00} {3:00}:{4:00}:{5:00}'", g(3).Value, CInt(g(1).Value), CInt(g(2).Value),
                                 Val(g(4).Value), Val(g(5).Value), Val(g(6).Value))
        End Function

        ''' <summary>Nothing where the statement has no SQLite counterpart and is to be skipped. A "?"
        ''' (a Command's parameter) becomes @p0, @p1... in order. bits: the bit columns' names.</summary>
        Function ToSqlite(sql As String, bits As HashSet(Of String)) As String
            If Regex.IsMatch(sql, "^\s*ALTER\s+TABLE\s+\S+\s+ALTER\s+COLUMN\b", Ci) Then Return Nothing
            Dim parts = Regex.Split(sql, "('(?:[^']|'')*')"), n = 0
            For i = 0 To parts.Length - 1
                If i Mod 2 = 1 Then
                    Dim m = DateLit.Match(parts(i))
                    If m.Success Then parts(i) = IsoDate(m)
                    Continue For
                End If
                Dim s = parts(i)
                For r = 0 To Rules.GetUpperBound(0)
                    s = If(Rules(r, 1) Is Nothing, Regex.Replace(s, Rules(r, 0), Function(x) IsoDate(DateLit.Match(x.Value))),
                           Regex.Replace(s, Rules(r, 0), Rules(r, 1), Ci))
                Next
                ' bit columns set or compared with -1 (VB's True) hold 1
                s = Regex.Replace(s, "\b(\w+)\s*=\s*-1\b", Function(x) If(bits.Contains(x.Groups(1).Value), x.Groups(1).Value & "=1", x.Value))
                s = Regex.Replace(s, "\?", Function(x) "@p" & Threading.Interlocked.Increment(n) - 1)
                If i + 1 < parts.Length Then s = Regex.Replace(s, "(?<!\w)N$", "") ' N'unicode'
                parts(i) = s
            Next
            sql = String.Concat(parts)
            Dim top = Regex.Match(sql, "^(\s*SELECT\s+(?:DISTINCT\s+)?)TOP\s+(\d+)\s+", Ci)
            If top.Success Then sql = top.Groups(1).Value & sql.Substring(top.Length).TrimEnd().TrimEnd(";"c) & " LIMIT " & top.Groups(2).Value
            Return NestJoins(sql)
        End Function

        ''' <summary>SQL Server's "A JOIN B JOIN C ON c1 ON c2" (each ON closing the nearest open JOIN)
        ''' written with the parentheses SQLite needs: "A JOIN (B JOIN C ON c1) ON c2".</summary>
        Private Function NestJoins(sql As String) As String
            Dim m = Regex.Match(sql, "\bFROM\s+(.+?)(?=\s+(?:WHERE|GROUP\s+BY|ORDER\s+BY|HAVING|UNION)\b|\s*;?\s*$)", Ci)
            Const J = "(?:(?:INNER|LEFT|RIGHT|FULL|CROSS|OUTER)\s+)*JOIN"
            If Not m.Success OrElse Not Regex.IsMatch(m.Groups(1).Value, "\bJOIN\s+[\w.]+\s+" & J & "\b", Ci) Then Return sql
            Dim toks = Regex.Split(m.Groups(1).Value, "\b(" & J & "|ON)\b", Ci)
            Dim stack As New List(Of String()) From {New String() {"", toks(0).Trim()}}
            For k = 1 To toks.Length - 2 Step 2
                If toks(k).ToUpperInvariant() <> "ON" Then
                    stack.Add(New String() {toks(k), toks(k + 1).Trim()})
                ElseIf stack.Count > 1 Then
                    Dim top = stack(stack.Count - 1)
                    stack.RemoveAt(stack.Count - 1)
                    Dim under = stack(stack.Count - 1), joined = under(1) & " " & top(0) & " " & top(1) & " ON " & toks(k + 1).Trim()
                    under(1) = If(stack.Count = 1, joined, "(" & joined & ")")
                End If
            Next
            If stack.Count <> 1 Then Return sql
            Return sql.Substring(0, m.Groups(1).Index) & stack(0)(1) & sql.Substring(m.Groups(1).Index + m.Groups(1).Length)
        End Function
    End Module

    ''' <summary>LIKE as SQL Server compares: case-insensitive for every letter (SQLite folds ASCII only).</summary>
    <SqliteFunction(Name:="like", Arguments:=2, FuncType:=FunctionType.Scalar)>
    Friend Class LikeFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args As Object()) As Object
            If args(0) Is Nothing OrElse args(1) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse TypeOf args(1) Is DBNull Then Return DBNull.Value
            Dim p = "^" & Regex.Escape(CStr(args(0))).Replace("%", ".*").Replace("_", ".") & "$"
            Return If(Regex.IsMatch(CStr(args(1)), p, Ci Or RegexOptions.CultureInvariant), 1, 0)
        End Function
        Private Const Ci As RegexOptions = RegexOptions.IgnoreCase Or RegexOptions.Singleline
    End Class
End Namespace
