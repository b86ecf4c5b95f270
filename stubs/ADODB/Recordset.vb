' Stand-in for ADODB (Microsoft ActiveX Data Objects 2.x, not to be had here), part 2: the Recordset
' as a client-side cursor (adUseClient): Open reads every row into memory; AddNew/Update write
' through INSERT/UPDATE built from the column metadata; also Field, Command and Stream.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions

Namespace ADODB
    Public Class Recordset
        Friend Cn As Connection, Cols As New List(Of Col), Rows As New List(Of Object())
        Private Sql As String, Ps As List(Of Object), OwnCn As Boolean, Opened As Boolean, Pos As Integer
        Private Editing As Boolean, Adding As Boolean, Orig As Object(), Changed As New List(Of Integer), _fields As Fields

        ''' <summary>Source: SQL, a table name or a Command; ActiveConnection: a Connection or a connection string.
        ''' Cursor and lock type make no difference: every recordset is an updatable snapshot.</summary>
        Public Sub Open(Source As Object, Optional ActiveConnection As Object = Nothing, Optional CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                        Optional LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified, Optional Options As Integer = -1)
            If Opened Then Throw Ado.Err(3705, "Operation is not allowed when the object is open.")
            Dim ps As New List(Of Object), cmd = TryCast(Source, Command)
            If cmd IsNot Nothing Then
                Source = cmd.CommandText
                If ActiveConnection Is Nothing Then ActiveConnection = cmd.ActiveConnection
                For Each p In cmd.Parameters.List
                    ' Only each parameter's Value and Type are read, and the value is converted
                    ' here rather than by a provider. Direction and Size are ignored, so an output
                    ' or return-value parameter is never filled, unlike ADO.
                    ps.Add(Sqlite.Coerce(p.Value, p.Type))
                Next
            End If
            Dim c = TryCast(ActiveConnection, Connection)
            OwnCn = c Is Nothing
            If OwnCn Then
                c = New Connection With {.ConnectionString = ActiveConnection & ""}
                c.Open()
            End If
            Dim s As String = Source
            ' The Options argument is ignored. ADO reads Source as the adCmdTable, adCmdText or
            ' other option says, but this treats Source as a table name only when it is a single
            ' word, optionally bracketed, and as SQL otherwise.
            If Regex.IsMatch(s, "^\s*\[?\w+\]?\s*$") Then s = "SELECT * FROM " & s
            Load(c, c.Translate(s), ps)
        End Sub

        Friend Sub Load(c As Connection, sql As String, ps As List(Of Object), Optional cols As List(Of Col) = Nothing, Optional rows As List(Of Object()) = Nothing)
            Cn = c : Me.Sql = sql : Me.Ps = ps
            If cols IsNot Nothing Then Me.Cols = cols : Me.Rows = rows
            Query()
        End Sub

        Private Sub Query()
            If Sql IsNot Nothing Then
                Dim cs As New List(Of Col), rs As New List(Of Object())
                Cn.Run(Sql, Ps, cs, rs)
                Cols = cs : Rows = rs
            End If
            _fields = New Fields(Me)
            Pos = 0 : Editing = False : Adding = False : Opened = True
        End Sub

        Public ReadOnly Property State As Integer
            Get
                Return If(Opened, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Get
        End Property

        Private Sub Check()
            If Not Opened Then Throw Ado.Err(3704, "Operation is not allowed when the object is closed.")
        End Sub

        ''' <summary>The current row (an error at BOF/EOF, as in ADO).</summary>
        Friend Function Row() As Object()
            Check()
            If Pos < 0 OrElse Pos >= Rows.Count Then Throw Ado.Err(3021, "Either BOF or EOF is True, or the current record has been deleted. Requested operation requires a current record.")
            Return Rows(Pos)
        End Function

        Public ReadOnly Property Fields As Fields
            Get
                Check()
                Return _fields
            End Get
        End Property

        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                Return Fields(Index)
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Check()
                Return Pos >= Rows.Count
            End Get
        End Property

        Public ReadOnly Property BOF As Boolean
            Get
                Check()
                Return Pos < 0 OrElse Rows.Count = 0
            End Get
        End Property

        Public ReadOnly Property RecordCount As Integer
            Get
                Check()
                ' This is always the number of rows held in memory, whatever cursor type was asked
                ' for. ADO returns -1 where the cursor cannot count its records, as with a
                ' forward-only cursor.
                Return Rows.Count
            End Get
        End Property

        Friend Sub SetValue(ix As Integer, v As Object)
            Dim r = Row()
            If Not Editing Then Orig = r.Clone() : Changed.Clear() : Editing = True
            Try
                r(ix) = Sqlite.Coerce(v, Cols(ix).Type)
            Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is FormatException OrElse TypeOf ex Is OverflowException
                Throw New COMException("Multiple-step operation generated errors. Check each status value.", &H80040E21)
            End Try
            If Not Changed.Contains(ix) Then Changed.Add(ix)
        End Sub

        Public Sub AddNew()
            Flush()
            Dim a(Cols.Count - 1) As Object
            For i = 0 To a.Length - 1
                a(i) = DBNull.Value
            Next
            Rows.Add(a)
            Pos = Rows.Count - 1
            Orig = Nothing : Changed.Clear() : Editing = True : Adding = True
        End Sub

        ''' <summary>Writes the new or edited row: one INSERT or UPDATE per base table of the changed columns.
        ''' After an INSERT the row is read back, so the new identity (and the defaults) can be read.</summary>
        Public Sub Update()
            Dim r = Row()
            If Not Editing Then Return
            Dim tabs = (From i In Changed Where Cols(i).Table <> "" Select Cols(i).Table).Distinct().ToList()
            If Adding AndAlso tabs.Count = 0 AndAlso Cols.Count > 0 AndAlso Cols(0).Table <> "" Then tabs.Add(Cols(0).Table)
            For Each t In tabs
                Dim ps As New List(Of Object), names As New List(Of String), own = Enumerable.Range(0, Cols.Count).Where(Function(i) Cols(i).Table = t).ToList()
                For Each i In Changed.Where(Function(x) Cols(x).Table = t)
                    names.Add(Q(Cols(i).Base) & "=@p" & ps.Count)
                    ps.Add(r(i))
                Next
                If Adding Then
                    Cn.Run("INSERT INTO " & Q(t) & If(names.Count = 0, " DEFAULT VALUES", "(" & String.Join(",", names.Select(Function(x) x.Substring(0, x.LastIndexOf("=")))) &
                           ") VALUES (" & String.Join(",", names.Select(Function(x) x.Substring(x.LastIndexOf("=") + 1))) & ")"), ps)
                    Dim cs As New List(Of Col), back As New List(Of Object())
                    Cn.Run("SELECT * FROM " & Q(t) & " WHERE rowid=last_insert_rowid()", Nothing, cs, back)
                    For Each i In own
                        Dim k = cs.FindIndex(Function(x) String.Equals(x.Name, Cols(i).Base, StringComparison.OrdinalIgnoreCase))
                        If back.Count = 1 AndAlso k >= 0 Then r(i) = Sqlite.Coerce(back(0)(k), Cols(i).Type)
                    Next
                Else
                    Dim where = KeyWhere(t, Orig, ps)
                    If Cn.Run("UPDATE " & Q(t) & " SET " & String.Join(",", names) & " WHERE " & where, ps) = 0 Then
                        Throw New COMException("Row cannot be located for updating. Some values may have been changed since it was last read.", &H80040E38)
                    End If
                End If
            Next
            Editing = False : Adding = False : Changed.Clear()
        End Sub

        ''' <summary>adEditAdd after AddNew, adEditInProgress once a field is set, else adEditNone.</summary>
        Public ReadOnly Property EditMode As EditModeEnum
            Get
                Check()
                Return If(Adding, EditModeEnum.adEditAdd, If(Editing, EditModeEnum.adEditInProgress, EditModeEnum.adEditNone))
            End Get
        End Property

        ''' <summary>Drops the new or edited row's changes.</summary>
        Public Sub CancelUpdate()
            Check()
            ' After AddNew, Discard removes the new row but leaves the position past the last row,
            ' so EOF is True. ADO instead makes the record that was current before AddNew current
            ' again.
            Discard()
        End Sub

        ''' <summary>The row of table t in the database: by its key columns, else by all its columns.</summary>
        Private Function KeyWhere(t As String, vals As Object(), ps As List(Of Object)) As String
            Dim own = Enumerable.Range(0, Cols.Count).Where(Function(i) Cols(i).Table = t).ToList(), where As New List(Of String)
            Dim keys = own.Where(Function(i) Cols(i).IsKey).ToList()
            For Each i In If(keys.Count > 0, keys, own)
                If TypeOf vals(i) Is DBNull Then
                    where.Add(Q(Cols(i).Base) & " IS NULL")
                Else
                    where.Add(Q(Cols(i).Base) & "=@p" & ps.Count) : ps.Add(vals(i))
                End If
            Next
            Return String.Join(" AND ", where)
        End Function

        ''' <summary>Deletes the current row from its table (the first column's) at once; MoveNext goes on to the next row.</summary>
        Public Sub Delete()
            Flush()
            Dim r = Row(), ps As New List(Of Object)
            Cn.Run("DELETE FROM " & Q(Cols(0).Table) & " WHERE " & KeyWhere(Cols(0).Table, r, ps), ps)
            Rows.RemoveAt(Pos)
            ' The position steps back to the previous row, or to BOF after deleting the first row,
            ' and that row becomes the current record. In ADO the deleted record stays current
            ' until a move, and reading its fields raises error 3021. So MovePrevious straight
            ' after Delete lands two rows back here but one row back in ADO.
            Pos -= 1
        End Sub

        Private Shared Function Q(name As String) As String
            Return """" & name.Replace("""", """""") & """"
        End Function

        ''' <summary>Leaving an edited row saves it, as ADO does; a new row with nothing set is dropped.</summary>
        Private Sub Flush()
            Check()
            If Editing AndAlso Changed.Count > 0 Then Update() Else Discard()
        End Sub

        Private Sub Discard()
            If Adding Then
                Rows.RemoveAt(Pos)
            ElseIf Editing Then
                Rows(Pos) = Orig
            End If
            Editing = False : Adding = False : Changed.Clear()
        End Sub

        Public Sub MoveNext()
            Flush()
            If Pos >= Rows.Count Then Row()
            Pos += 1
        End Sub

        Public Sub MovePrevious()
            Flush()
            If Pos < 0 OrElse Rows.Count = 0 Then Row()
            Pos -= 1
        End Sub

        Public Sub MoveFirst()
            Flush()
            Pos = 0
            Row()
        End Sub

        Public Sub MoveLast()
            Flush()
            Pos = Rows.Count - 1
            Row()
        End Sub

        Public Sub Requery(Optional Options As Integer = -1)
            Check()
            ' Pending edits and an added row are dropped without notice, whereas ADO raises an
            ' error when Requery is called during an edit or after AddNew.
            Discard()
            Query()
        End Sub

        Public Sub Close()
            Check()
            ' Pending changes are dropped silently. ADO raises an error when Close is called with
            ' an edit in progress in immediate update mode, and asks for Update or CancelUpdate
            ' first.
            Discard()
            Opened = False
            Rows = New List(Of Object())
            If OwnCn Then Cn.Close()
        End Sub

        ''' <summary>Criteria "Field op value" (op =, &lt;&gt;, &lt;, &gt;, &lt;=, &gt;=, LIKE; value 'text', #date# or a number),
        ''' searched from the current row; no match leaves EOF (BOF searching backward).</summary>
        Public Sub Find(Criteria As String, Optional SkipRecords As Integer = 0, Optional SearchDirection As SearchDirectionEnum = SearchDirectionEnum.adSearchForward, Optional Start As Object = Nothing)
            Flush()
            Dim m = Regex.Match(Criteria, "^\s*\[?(\w+)\]?\s*(<=|>=|<>|=|<|>|LIKE\b)\s*(.*?)\s*$", RegexOptions.IgnoreCase)
            If Not m.Success Then Throw Ado.Err(3001, "Arguments are of the wrong type, are out of acceptable range, or are in conflict with one another.")
            Dim f = Fields(m.Groups(1).Value), op = m.Groups(2).Value.ToUpperInvariant(), raw = m.Groups(3).Value
            If raw.Length > 1 AndAlso (raw(0) = "'"c OrElse raw(0) = "#"c) Then raw = raw.Substring(1, raw.Length - 2).Replace("''", "'")
            Dim want = If(op = "LIKE", "^" & Regex.Escape(raw).Replace("%", ".*").Replace("\*", ".*").Replace("_", ".") & "$", Sqlite.Coerce(raw, f.Type))
            ' Start is ignored, so a search begins at the current row plus SkipRecords (the first
            ' row when at BOF going forward), never at a bookmark as ADO allows.
            Dim i = Math.Max(Pos, If(SearchDirection > 0, 0, -1)) + SkipRecords * SearchDirection
            While i >= 0 AndAlso i < Rows.Count
                Dim v = Rows(i)(f.Index)
                If Not TypeOf v Is DBNull AndAlso Not TypeOf want Is DBNull Then
                    Dim c = If(op = "LIKE", If(Regex.IsMatch(v, want, RegexOptions.IgnoreCase), 0, 1),
                            If(TypeOf v Is String, String.Compare(v, want, StringComparison.CurrentCultureIgnoreCase), Comparer.Default.Compare(v, want)))
                    Dim hit As Boolean
                    Select Case op
                        Case "=", "LIKE" : hit = c = 0
                        Case "<>" : hit = c <> 0
                        Case "<" : hit = c < 0
                        Case ">" : hit = c > 0
                        Case "<=" : hit = c <= 0
                        Case ">=" : hit = c >= 0
                    End Select
                    If hit Then Pos = i : Return
                End If
                i += SearchDirection
            End While
            Pos = If(SearchDirection > 0, Rows.Count, -1)
        End Sub
    End Class

    Public Class RecordsetClass
        Inherits Recordset
    End Class

    Public Class Fields
        Private ReadOnly List As New List(Of Field)
        Friend Sub New(rs As Recordset)
            For i = 0 To rs.Cols.Count - 1
                List.Add(New Field(rs, i))
            Next
        End Sub

        Public ReadOnly Property Count As Integer
            Get
                Return List.Count
            End Get
        End Property

        ''' <summary>By name (any case) or by position.</summary>
        Default Public ReadOnly Property Item(Index As Object) As Field
            Get
                If TypeOf Index Is String Then
                    Dim f = List.Find(Function(x) String.Equals(x.Name, Index, StringComparison.OrdinalIgnoreCase))
                    If f IsNot Nothing Then Return f
                ElseIf CInt(Index) >= 0 AndAlso CInt(Index) < List.Count Then
                    Return List(CInt(Index))
                End If
                Throw Ado.Err(3265, "Item cannot be found in the collection corresponding to the requested name or ordinal.")
            End Get
        End Property
    End Class

    ''' <summary>A column of the current row. It converts to its value where the program passes the
    ''' Field itself (BStr(rs.Fields("x")), rs!ID).</summary>
    Public Class Field
        Implements IConvertible
        Private ReadOnly Rs As Recordset
        Friend ReadOnly Index As Integer

        Friend Sub New(rs As Recordset, i As Integer)
            Me.Rs = rs : Index = i
        End Sub

        Public ReadOnly Property Name As String
            Get
                Return Rs.Cols(Index).Name
            End Get
        End Property

        Public ReadOnly Property Type As DataTypeEnum
            Get
                Return Rs.Cols(Index).Type
            End Get
        End Property

        Public Property Value As Object
            Get
                Return Rs.Row()(Index)
            End Get
            Set(v As Object)
                Rs.SetValue(Index, v)
            End Set
        End Property

        Public ReadOnly Property ActualSize As Integer
            Get
                Dim v = Value
                Return If(TypeOf v Is DBNull, 0, If(TypeOf v Is Byte(), DirectCast(v, Byte()).Length, CStr(v).Length))
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Convert.ToString(Value)
        End Function

        Public Shared Narrowing Operator CType(f As Field) As Long
            Return CLng(f.Value)
        End Operator

        ' IConvertible over Value; a Null reads as an empty String.
        Public Function GetTypeCode() As TypeCode Implements IConvertible.GetTypeCode
            Return If(TypeOf Value Is DBNull, TypeCode.String, System.Type.GetTypeCode(Value.GetType()))
        End Function
        Private Function ToBoolean(p As IFormatProvider) As Boolean Implements IConvertible.ToBoolean
            Return Convert.ToBoolean(Value, p) : End Function
        Private Function ToChar(p As IFormatProvider) As Char Implements IConvertible.ToChar
            Return Convert.ToChar(Value, p) : End Function
        Private Function ToSByte(p As IFormatProvider) As SByte Implements IConvertible.ToSByte
            Return Convert.ToSByte(Value, p) : End Function
        Private Function ToByte(p As IFormatProvider) As Byte Implements IConvertible.ToByte
            Return Convert.ToByte(Value, p) : End Function
        Private Function ToInt16(p As IFormatProvider) As Short Implements IConvertible.ToInt16
            Return Convert.ToInt16(Value, p) : End Function
        Private Function ToUInt16(p As IFormatProvider) As UShort Implements IConvertible.ToUInt16
            Return Convert.ToUInt16(Value, p) : End Function
        Private Function ToInt32(p As IFormatProvider) As Integer Implements IConvertible.ToInt32
            Return Convert.ToInt32(Value, p) : End Function
        Private Function ToUInt32(p As IFormatProvider) As UInteger Implements IConvertible.ToUInt32
            Return Convert.ToUInt32(Value, p) : End Function
        Private Function ToInt64(p As IFormatProvider) As Long Implements IConvertible.ToInt64
            Return Convert.ToInt64(Value, p) : End Function
        Private Function ToUInt64(p As IFormatProvider) As ULong Implements IConvertible.ToUInt64
            Return Convert.ToUInt64(Value, p) : End Function
        Private Function ToSingle(p As IFormatProvider) As Single Implements IConvertible.ToSingle
            Return Convert.ToSingle(Value, p) : End Function
        Private Function ToDouble(p As IFormatProvider) As Double Implements IConvertible.ToDouble
            Return Convert.ToDouble(Value, p) : End Function
        Private Function ToDecimal(p As IFormatProvider) As Decimal Implements IConvertible.ToDecimal
            Return Convert.ToDecimal(Value, p) : End Function
        Private Function ToDateTime(p As IFormatProvider) As Date Implements IConvertible.ToDateTime
            Return Convert.ToDateTime(Value, p) : End Function
        Private Function ToString1(p As IFormatProvider) As String Implements IConvertible.ToString
            Return Convert.ToString(Value, p) : End Function
        Private Function ToType(t As Type, p As IFormatProvider) As Object Implements IConvertible.ToType
            Return Convert.ChangeType(Value, t, p) : End Function
    End Class

    Public Class Parameter
        Public Property Name As String
        Public Property Type As DataTypeEnum
        Public Property Direction As ParameterDirectionEnum
        Public Property Size As Integer
        Public Property Value As Object
    End Class

    Public Class Parameters
        Friend ReadOnly List As New List(Of Parameter)
        Public Sub Append(p As Object)
            List.Add(p)
        End Sub
    End Class

    ''' <summary>A statement whose "?" marks take the Parameters in order (opened through Recordset.Open).</summary>
    Public Class Command
        Public Property ActiveConnection As Connection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New Parameters
        Public Function CreateParameter(Optional Name As String = "", Optional Type As DataTypeEnum = DataTypeEnum.adEmpty, Optional Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional Size As Integer = 0, Optional Value As Object = Nothing) As Parameter
            Return New Parameter With {.Name = Name, .Type = Type, .Direction = Direction, .Size = Size, .Value = Value}
        End Function
    End Class

    ''' <summary>Bytes between a field and a file.</summary>
    Public Class Stream
        Private Data As IO.MemoryStream
        Public Property Type As StreamTypeEnum = StreamTypeEnum.adTypeText

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return If(Data Is Nothing, ObjectStateEnum.adStateClosed, ObjectStateEnum.adStateOpen)
            End Get
        End Property

        Public Sub Open()
            Data = New IO.MemoryStream()
        End Sub

        Public Sub Write(Buffer As Object)
            Dim b As Byte() = Buffer
            Data.Write(b, 0, b.Length)
        End Sub

        ''' <summary>NumBytes -1: everything from the position on.</summary>
        Public Function Read(Optional NumBytes As Integer = -1) As Object
            ' Type is never consulted. ADO allows Read and Write only on an adTypeBinary stream
            ' and raises an error on a text stream, while here both work either way.
            Dim b(CInt(If(NumBytes < 0, Data.Length - Data.Position, Math.Min(NumBytes, Data.Length - Data.Position))) - 1) As Byte
            Data.Read(b, 0, b.Length)
            Return b
        End Function

        Public Sub SaveToFile(FileName As String, Optional Options As SaveOptionsEnum = SaveOptionsEnum.adSaveCreateNotExist)
            If Options = SaveOptionsEnum.adSaveCreateNotExist AndAlso IO.File.Exists(FileName) Then Throw Ado.Err(3004, "Write to file failed.")
            IO.File.WriteAllBytes(FileName, Data.ToArray())
        End Sub

        Public Sub LoadFromFile(FileName As String)
            ' No Open is needed first, because this replaces any data and opens the stream itself.
            ' ADO raises an error for LoadFromFile on a closed Stream.
            Data = New IO.MemoryStream()
            Dim b = IO.File.ReadAllBytes(FileName)
            Data.Write(b, 0, b.Length)
            Data.Position = 0
        End Sub

        Public Sub Close()
            Data = Nothing
        End Sub
    End Class
End Namespace
