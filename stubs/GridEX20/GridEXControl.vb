' Stand-in for the GridEX 2000 ActiveX grid control (not to be had here): the managed grid that AxGridEX20.AxGridEX
' hosts. Rebind runs RecordSource on DatabaseName through the ADODB stand-in and shows the rows in a read-only,
' full-row-select DataGridView. The grid calls its sink (GridEX20.__GridEX, the wrapper's event multicaster) for
' Click, DblClick, SelectionChange, RowFormat (once a row is first shown; the handler may set DisplayValue) and, on the
' Delete key when AllowEdit, BeforeDelete (cancellable) and AfterDelete. Rows and columns count from 1.
' When AllowEdit, cells but the first (the key) are edited in place and a blank last row adds a record: each edited
' cell is written at once through the recordset of RecordSource.
Imports System.Collections
Imports System.Collections.Generic
Imports System.Drawing
Imports System.Windows.Forms
Imports GridEX20

Namespace GridEX20Control

    Public Class GridEXControl
        Inherits UserControl

        Private WithEvents g As New DataGridView With {.Dock = DockStyle.Fill, .VirtualMode = True, .ReadOnly = True,
            .AllowUserToAddRows = False, .AllowUserToDeleteRows = False, .AllowUserToResizeRows = False,
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .RowHeadersWidth = 24}
        Private names As New List(Of String), data As New List(Of Object())
        Private formatted As New Dictionary(Of Integer, RowData)
        Private held, loading As Boolean
        Private cn As ADODB.Connection, rs As ADODB.Recordset, mEdit As Boolean

        Public Property Sink As __GridEX
        Public Property DatabaseName As String = ""
        Public Property RecordSource As String = ""
        ''' <summary>Whether the user edits cells, adds rows (the blank last row) and deletes rows (the Delete key).</summary>
        Public Property AllowEdit As Boolean
            Get
                Return mEdit
            End Get
            Set(value As Boolean)
                mEdit = value
                g.ReadOnly = Not value
                g.RowCount = data.Count + If(value AndAlso names.Count > 0, 1, 0)
            End Set
        End Property

        Public Sub New()
            Controls.Add(g)
        End Sub

        ''' <summary>The DataGridView that shows the rows.</summary>
        Public ReadOnly Property Grid As DataGridView
            Get
                Return g
            End Get
        End Property

        ''' <summary>Keeps the column layout (the widths, by column name) over the next Rebind; a column is widened to its new values.</summary>
        Public Sub HoldFields()
            held = True
        End Sub

        ''' <summary>Runs RecordSource again and shows its rows; no source or no connection shows an empty grid.</summary>
        Public Sub Rebind()
            Dim n As New List(Of String), r As New List(Of Object())
            cn = Nothing : rs = Nothing
            If DatabaseName <> "" AndAlso RecordSource <> "" Then
                cn = New ADODB.Connection With {.ConnectionString = DatabaseName}
                rs = New ADODB.Recordset
                cn.Open()
                Try
                    rs.Open(RecordSource, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    For i = 0 To rs.Fields.Count - 1 : n.Add(rs.Fields(i).Name) : Next
                    Do Until rs.EOF
                        r.Add(Values())
                        rs.MoveNext()
                    Loop
                Finally
                    cn.Close() ' the recordset stays, for edits
                End Try
            End If
            Dim widths As New Dictionary(Of String, Integer)
            If held Then
                For Each c As DataGridViewColumn In g.Columns : widths(c.HeaderText) = c.Width : Next
            End If
            held = False
            loading = True
            Try
                g.Columns.Clear()
                names = n : data = r : formatted.Clear()
                For Each f In n
                    g.Columns.Add(New DataGridViewTextBoxColumn With {.HeaderText = f, .SortMode = DataGridViewColumnSortMode.NotSortable, .ReadOnly = g.ColumnCount = 0})
                Next
                g.RowCount = r.Count + If(mEdit AndAlso n.Count > 0, 1, 0)
                g.AutoResizeColumns(If(r.Count > 500, DataGridViewAutoSizeColumnsMode.ColumnHeader, DataGridViewAutoSizeColumnsMode.AllCells))
                For Each c As DataGridViewColumn In g.Columns
                    If widths.ContainsKey(c.HeaderText) Then c.Width = Math.Max(c.Width, widths(c.HeaderText))
                Next
            Finally
                loading = False
            End Try
        End Sub

        ''' <summary>1-based position of the current row, 0 when there is none; setting it moves to that row.</summary>
        Public Property Row As Integer
            Get
                Return If(g.CurrentCell Is Nothing, 0, g.CurrentCell.RowIndex + 1)
            End Get
            Set(value As Integer)
                If value < 1 OrElse value > data.Count OrElse g.ColumnCount = 0 Then Return
                loading = True
                Try
                    g.CurrentCell = g(0, value - 1)
                Finally
                    loading = False
                End Try
                If Sink IsNot Nothing Then Sink.SelectionChange()
            End Set
        End Property

        Public ReadOnly Property RowCount As Integer
            Get
                Return data.Count
            End Get
        End Property

        ''' <summary>The values of row RowIndex (1-based); Value(n) is the n-th column of RecordSource.</summary>
        Public Function GetRowData(RowIndex As Integer) As JSRowData
            If RowIndex < 1 OrElse RowIndex > data.Count Then Throw New ArgumentOutOfRangeException("RowIndex", RowIndex, "No such row in the grid.")
            Return New RowData(data(RowIndex - 1))
        End Function

        ''' <summary>Whether row RowIndex (1-based) is selected; positions outside the rows are not, and setting them does nothing.</summary>
        Public Property RowSelected(RowIndex As Integer) As Boolean
            Get
                Return RowIndex >= 1 AndAlso RowIndex <= data.Count AndAlso g.Rows(RowIndex - 1).Selected
            End Get
            Set(value As Boolean)
                If RowIndex >= 1 AndAlso RowIndex <= data.Count Then g.Rows(RowIndex - 1).Selected = value
            End Set
        End Property

        ''' <summary>The selected rows, top to bottom.</summary>
        Public ReadOnly Property SelectedItems As JSSelectedItems
            Get
                Dim l As New List(Of Integer)
                For Each r As DataGridViewRow In g.SelectedRows
                    If r.Index < data.Count Then l.Add(r.Index + 1)
                Next
                l.Sort()
                Return New SelectedItems(l)
            End Get
        End Property

        Public ReadOnly Property Columns As JSColumns
            Get
                Return New GridColumns(g)
            End Get
        End Property

        Private Sub g_CellValueNeeded(sender As Object, e As DataGridViewCellValueEventArgs) Handles g.CellValueNeeded
            If e.RowIndex < data.Count Then e.Value = data(e.RowIndex)(e.ColumnIndex)
        End Sub

        ' GridEX formats a row when it shows it: the sink's RowFormat gets the row's values and may set DisplayValue(n).
        Private Sub g_CellFormatting(sender As Object, e As DataGridViewCellFormattingEventArgs) Handles g.CellFormatting
            If Sink Is Nothing OrElse e.RowIndex < 0 OrElse e.RowIndex >= data.Count Then Return
            Dim rd As RowData = Nothing
            If Not formatted.TryGetValue(e.RowIndex, rd) Then
                Dim buffer As JSRowData = New RowData(data(e.RowIndex))
                Try ' a handler's error stops at the ActiveX event boundary (COM returns it as an HRESULT the grid ignores)
                    Sink.RowFormat(buffer)
                Catch ex As Exception
                End Try
                rd = TryCast(buffer, RowData)
                formatted(e.RowIndex) = rd
            End If
            If rd IsNot Nothing AndAlso rd.Shown(e.ColumnIndex) IsNot Nothing Then
                e.Value = rd.Shown(e.ColumnIndex)
                e.FormattingApplied = True
            End If
        End Sub

        ' A click focuses the grid, so that its keys (Delete, typing) reach it after a message box.
        Private Sub g_MouseDown(sender As Object, e As MouseEventArgs) Handles g.MouseDown
            If Not g.Focused Then g.Focus()
        End Sub

        Private Sub g_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles g.CellClick
            If e.RowIndex >= 0 AndAlso Sink IsNot Nothing Then Sink.Click()
        End Sub

        Private Sub g_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles g.CellDoubleClick
            If e.RowIndex >= 0 AndAlso Sink IsNot Nothing Then Sink.DblClick()
        End Sub

        Private Sub g_SelectionChanged(sender As Object, e As EventArgs) Handles g.SelectionChanged
            If Not loading AndAlso Sink IsNot Nothing Then Sink.SelectionChange()
        End Sub

        ' An edited cell is written at once: to its record, or, on the blank last row, to a new one.
        Private Sub g_CellValuePushed(sender As Object, e As DataGridViewCellValueEventArgs) Handles g.CellValuePushed
            If rs Is Nothing OrElse e.RowIndex > data.Count Then Return
            Dim v = If(e.Value Is Nothing OrElse (TypeOf e.Value Is String AndAlso CStr(e.Value).Trim() = ""), DBNull.Value, e.Value)
            If e.RowIndex < data.Count AndAlso Equals(v, data(e.RowIndex)(e.ColumnIndex)) Then Return
            cn.Open()
            Try
                If e.RowIndex = data.Count Then rs.AddNew() Else MoveTo(e.RowIndex + 1)
                rs.Fields(e.ColumnIndex).Value = v
                rs.Update()
                If e.RowIndex = data.Count Then
                    data.Add(Values())
                    BeginInvoke(New MethodInvoker(Sub() g.RowCount = data.Count + 1))
                Else
                    data(e.RowIndex) = Values()
                    formatted.Remove(e.RowIndex)
                End If
            Catch ex As Exception
                MessageBox.Show(ex.Message, "GridEX", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                BeginInvoke(New MethodInvoker(Sub()
                                                   HoldFields()
                                                   Rebind()
                                               End Sub))
            Finally
                cn.Close()
            End Try
        End Sub

        Private Function Values() As Object()
            Dim v(rs.Fields.Count - 1) As Object
            For i = 0 To v.Length - 1 : v(i) = rs.Fields(i).Value : Next
            Return v
        End Function

        ' Puts the recordset on row RowIndex (1-based); its rows are the grid's, in the same order.
        Private Sub MoveTo(RowIndex As Integer)
            rs.MoveFirst()
            For i = 2 To RowIndex : rs.MoveNext() : Next
        End Sub

        Private Sub g_KeyDown(sender As Object, e As KeyEventArgs) Handles g.KeyDown
            If e.KeyCode = Keys.Delete AndAlso mEdit AndAlso Not g.IsCurrentCellInEditMode Then
                e.Handled = True
                DeleteSelected()
            End If
        End Sub

        ''' <summary>Deletes the selected rows through the recordset of RecordSource after BeforeDelete, unless cancelled.</summary>
        Public Sub DeleteSelected()
            Dim items As New List(Of Integer)
            For Each it As JSSelectedItem In SelectedItems : items.Add(it.RowPosition) : Next
            If items.Count = 0 OrElse rs Is Nothing Then Return
            Dim cancel As New RetBoolean
            If Sink IsNot Nothing Then Sink.BeforeDelete(cancel)
            If cancel.Value Then Return
            cn.Open()
            Try
                For k = items.Count - 1 To 0 Step -1
                    MoveTo(items(k))
                    rs.Delete()
                Next
            Finally
                cn.Close()
            End Try
            Dim r = items(0)
            HoldFields()
            Rebind()
            Row = Math.Min(r, data.Count)
            If Sink IsNot Nothing Then Sink.AfterDelete()
        End Sub
    End Class

    ''' <summary>One row's values (Value, the default member) and the text shown for them (DisplayValue).</summary>
    Public Class RowData
        Implements JSRowData
        Private ReadOnly values(), display() As Object

        Public Sub New(values() As Object)
            Me.values = CType(values.Clone(), Object())
            ReDim display(values.Length - 1)
        End Sub

        Default Public Property Value(ColIndex As Short) As Object Implements JSRowData.Value
            Get
                Return values(ColIndex - 1)
            End Get
            Set(v As Object)
                values(ColIndex - 1) = v
            End Set
        End Property

        ''' <summary>The text shown for column ColIndex: the value itself until a RowFormat handler sets another.</summary>
        Public Property DisplayValue(ColIndex As Short) As Object Implements _JSRowData.DisplayValue
            Get
                Return If(display(ColIndex - 1), values(ColIndex - 1))
            End Get
            Set(v As Object)
                display(ColIndex - 1) = If(v, "")
            End Set
        End Property

        ''' <summary>The display value set for the 0-based column, or Nothing.</summary>
        Friend Function Shown(col As Integer) As Object
            Return If(col >= 0 AndAlso col < display.Length, display(col), Nothing)
        End Function
    End Class

    Public Class RetBoolean
        Implements JSRetBoolean
        Public Property Value As Boolean Implements JSRetBoolean.Value
    End Class

    Public Class SelectedItem
        Implements JSSelectedItem
        Public Sub New(position As Integer)
            RowPosition = position
        End Sub
        Public ReadOnly Property RowPosition As Integer Implements JSSelectedItem.RowPosition
    End Class

    Public Class SelectedItems
        Implements JSSelectedItems
        Private ReadOnly items As New List(Of JSSelectedItem)
        Public Sub New(positions As IEnumerable(Of Integer))
            For Each p In positions : items.Add(New SelectedItem(p)) : Next
        End Sub
        Public Function GetEnumerator() As IEnumerator Implements JSSelectedItems.GetEnumerator, IEnumerable.GetEnumerator
            Return items.GetEnumerator()
        End Function
    End Class

    Public Class GridColumns
        Implements JSColumns
        Private ReadOnly g As DataGridView
        Public Sub New(g As DataGridView)
            Me.g = g
        End Sub
        ''' <summary>Column Index (1-based).</summary>
        Default Public ReadOnly Property Item(Index As Object) As JSColumn Implements JSColumns.Item
            Get
                Return New GridColumn(g.Columns(CInt(Index) - 1))
            End Get
        End Property
    End Class

    Public Class GridColumn
        Implements JSColumn
        Private Shared twipsPerPixel As Single
        Private ReadOnly c As DataGridViewColumn
        Public Sub New(c As DataGridViewColumn)
            Me.c = c
            If twipsPerPixel = 0 Then
                Try
                    Using gr = Graphics.FromHwnd(IntPtr.Zero) : twipsPerPixel = 1440 / gr.DpiX : End Using
                Catch
                    twipsPerPixel = 15
                End Try
            End If
        End Sub
        ''' <summary>Width in twips.</summary>
        Public Property Width As Integer Implements JSColumn.Width
            Get
                Return CInt(c.Width * twipsPerPixel)
            End Get
            Set(value As Integer)
                c.Width = Math.Max(c.MinimumWidth, CInt(value / twipsPerPixel))
            End Set
        End Property
    End Class

End Namespace
