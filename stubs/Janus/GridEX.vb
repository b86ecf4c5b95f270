' Stand-in for Janus.Windows.GridEX (Janus GridEX for .NET, not to be had here): the grid on a DataGridView,
' its rows, selection, row formatting, printing (GridEXPrintDocument) and export (GridEXExporter).
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX
    ''' <summary>
    ''' GridEX binds a DataGridView to a DataView it keeps in mView, and GetRow, RowCount, the
    ''' selected items, the print document and the exporter all read rows from that view in its
    ''' order. Row colours come from FormattingRow, which StyleOf raises once per DataRow and caches
    ''' until the source is replaced or binding completes. Cell painting, printing and the combo's
    ''' drop-down all use that cache. Column visibility lives in GridEXColumn objects keyed
    ''' case-insensitively by column name and created on first lookup, so Visible set before binding
    ''' reaches the grid's columns when Apply runs after each bind. GridEXPrintDocument carries the
    ''' next row index from page to page, and OnBeginPrint resets it.
    ''' </summary>
    Public Enum InheritableBoolean : [Default] = -1 : [False] = 0 : [True] = 1 : End Enum
    Public Enum VisualStyle : Standard : Office2003 : Office2007 : VS2005 : End Enum
    Public Enum TextAlignment : Near : Center : Far : End Enum
    Public Enum FilterMode : None : Automatic : Manual : End Enum
    Public Enum FitColumnsMode : SizingColumns : FitPage : SizingColumnWidth : End Enum
    Public Enum SelectionMode : SingleSelection : MultipleSelection : End Enum
    Public Enum TotalRowPosition : Bottom : BottomFixed : End Enum
    Public Enum ColumnAutoSizeMode : AllCells : End Enum
    Public Enum ButtonAppearance : Regular : End Enum
    Public Enum ComboStyle : Combo : DropDownList : End Enum
    Public Enum RowType : Record : TotalRow : End Enum
    Public Enum ExportMode : AllRows : SelectedRows : End Enum

    ''' <summary>The grid. Rows come from a DataView of the bound table, in the order the grid shows them.</summary>
    Public Class GridEX
        Inherits DataGridView
        Private mView As DataView
        Private ReadOnly mStyles As New Dictionary(Of DataRow, GridEXFormatStyle)
        Private mAllowEdit As InheritableBoolean = InheritableBoolean.Default
        Private mSelMode As SelectionMode = SelectionMode.SingleSelection
        Public Event FormattingRow(sender As Object, e As RowLoadEventArgs)

        Public Sub New()
            BindingContext = New BindingContext() ' each grid keeps its own position, also off a form
            MyBase.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            MultiSelect = False : RowHeadersVisible = False
            AllowUserToAddRows = False : AllowUserToDeleteRows = False : AllowUserToResizeRows = False
            BackgroundColor = SystemColors.Window
            RootTable = New GridEXTable(Me)
            SelectedItems = New GridEXSelectedItemCollection(Me)
        End Sub

        ''' <summary>A DataTable, DataView or other list; anything else (the program uses "") clears the grid.</summary>
        Public Shadows Property DataSource As Object
            Get
                Return MyBase.DataSource
            End Get
            Set(value As Object)
                mStyles.Clear()
                ClearSelection() ' while the selected rows still stand in mView: SelectionChanged reads them
                If TypeOf value Is DataTable Then
                    mView = New DataView(DirectCast(value, DataTable))
                ElseIf TypeOf value Is DataView Then
                    mView = DirectCast(value, DataView)
                Else
                    mView = Nothing
                End If
                MyBase.DataSource = If(mView, If(TypeOf value Is IList OrElse TypeOf value Is IListSource, value, Nothing))
                RootTable.Columns.Apply()
            End Set
        End Property

        Public ReadOnly Property RootTable As GridEXTable
        Public ReadOnly Property SelectedItems As GridEXSelectedItemCollection
        Public Property DesignTimeLayout As GridEXLayout
        Public Property EditorsControlStyle As New GridEXEditorsControlStyle
        Public Property AllowCardSizing As Boolean
        Public Property DynamicFiltering As Boolean
        Public Property EmptyRows As Boolean
        ''' <summary>
        ''' FilterMode and GroupByBoxVisible, like the other plain properties around them, are only
        ''' stored: this grid shows no filter row and no group-by box, both of which Janus GridEX
        ''' shows when they are set.
        ''' </summary>
        Public Property FilterMode As FilterMode
        Public Property GroupByBoxVisible As Boolean
        Public Property TotalRow As InheritableBoolean
        Public Property TotalRowPosition As TotalRowPosition
        Public Property UpdateOnLeave As Boolean
        Public Property VisualStyle As VisualStyle
        Public Property ColumnAutoSizeMode As ColumnAutoSizeMode

        Public Property AllowColumnDrag As Boolean
            Get
                Return AllowUserToOrderColumns
            End Get
            Set(value As Boolean)
                AllowUserToOrderColumns = value
            End Set
        End Property

        Public Property ColumnAutoResize As Boolean
            Get
                Return AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            End Get
            Set(value As Boolean)
                AutoSizeColumnsMode = If(value, DataGridViewAutoSizeColumnsMode.Fill, DataGridViewAutoSizeColumnsMode.None)
            End Set
        End Property

        Public Property AllowEdit As InheritableBoolean
            Get
                Return mAllowEdit
            End Get
            Set(value As InheritableBoolean)
                mAllowEdit = value : [ReadOnly] = (value = InheritableBoolean.False)
            End Set
        End Property

        Public Property ColumnHeaders As InheritableBoolean
            Get
                Return If(ColumnHeadersVisible, InheritableBoolean.True, InheritableBoolean.False)
            End Get
            Set(value As InheritableBoolean)
                ColumnHeadersVisible = (value <> InheritableBoolean.False)
            End Set
        End Property

        Public Property RowHeaders As InheritableBoolean
            Get
                Return If(RowHeadersVisible, InheritableBoolean.True, InheritableBoolean.False)
            End Get
            Set(value As InheritableBoolean)
                RowHeadersVisible = (value = InheritableBoolean.True)
            End Set
        End Property

        Public Shadows Property SelectionMode As SelectionMode
            Get
                Return mSelMode
            End Get
            Set(value As SelectionMode)
                mSelMode = value : MultiSelect = (value = SelectionMode.MultipleSelection)
            End Set
        End Property

        ''' <summary>Number of rows: the data rows and, with TotalRow on, the total row after them, as Janus counts it
        ''' (frm_NyFakturaT selects positions 0 To RowCount - 2). No total row is drawn here.</summary>
        Public Shadows ReadOnly Property RowCount As Integer
            Get
                Return If(mView Is Nothing, 0, mView.Count + If(TotalRow = InheritableBoolean.True, 1, 0))
            End Get
        End Property

        ''' <summary>Position of the current row (-1 for none); setting it makes that row current and selected.</summary>
        Public Property Row As Integer
            Get
                Return If(CurrentCell Is Nothing, -1, CurrentCell.RowIndex)
            End Get
            Set(value As Integer)
                If value < 0 OrElse value >= Rows.Count Then Return
                For Each c As DataGridViewColumn In Columns
                    If c.Visible Then CurrentCell = Rows(value).Cells(c.Index) : Exit For
                Next
                ClearSelection()
                Rows(value).Selected = True
            End Set
        End Property

        ''' <summary>The data row at a position, or Nothing elsewhere (the total row included).</summary>
        Public Function GetRow(position As Integer) As GridEXRow
            If mView Is Nothing OrElse position < 0 OrElse position >= mView.Count Then Return Nothing
            Return New GridEXRow(mView(position).Row)
        End Function

        Friend ReadOnly Property View As DataView
            Get
                Return mView
            End Get
        End Property

        ''' <summary>Raises FormattingRow once for a data row and keeps the style it set.</summary>
        Friend Function StyleOf(r As DataRow) As GridEXFormatStyle
            Dim s As GridEXFormatStyle = Nothing
            ' Styles are cached per DataRow, so a row whose values change keeps the colours first
            ' computed until DataSource is set again or binding completes, whereas Janus raises
            ' FormattingRow again each time it loads a row.
            If Not mStyles.TryGetValue(r, s) Then
                Dim gr As New GridEXRow(r)
                RaiseEvent FormattingRow(Me, New RowLoadEventArgs(gr))
                s = gr.RowStyle : mStyles(r) = s
            End If
            Return s
        End Function

        ''' <summary>The data columns shown, in display order.</summary>
        Friend Function ShownColumns() As List(Of DataColumn)
            Dim l As New List(Of DataColumn)
            If mView Is Nothing Then Return l
            Dim t = mView.Table
            If Columns.Count > 0 Then
                Dim cols = Columns.Cast(Of DataGridViewColumn).Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex)
                For Each c In cols
                    If t.Columns.Contains(c.DataPropertyName) Then l.Add(t.Columns(c.DataPropertyName))
                Next
            Else
                For Each dc As DataColumn In t.Columns
                    Dim gc = RootTable.Columns.Find(dc.ColumnName)
                    If gc Is Nothing OrElse gc.Visible Then l.Add(dc)
                Next
            End If
            Return l
        End Function

        Protected Overrides Sub OnDataBindingComplete(e As DataGridViewBindingCompleteEventArgs)
            mStyles.Clear()
            RootTable.Columns.Apply()
            MyBase.OnDataBindingComplete(e)
        End Sub

        Protected Overrides Sub OnCellFormatting(e As DataGridViewCellFormattingEventArgs)
            If e.RowIndex >= 0 AndAlso e.RowIndex < Rows.Count Then
                Dim drv = TryCast(Rows(e.RowIndex).DataBoundItem, DataRowView)
                Dim s = If(drv Is Nothing, Nothing, StyleOf(drv.Row))
                If s IsNot Nothing Then
                    If Not s.BackColor.IsEmpty Then e.CellStyle.BackColor = s.BackColor
                    If Not s.ForeColor.IsEmpty Then e.CellStyle.ForeColor = s.ForeColor
                End If
            End If
            MyBase.OnCellFormatting(e)
        End Sub
    End Class

    ''' <summary>The root table: its columns by key, kept also before the grid is bound.</summary>
    Public Class GridEXTable
        Public ReadOnly Property Columns As GridEXColumnCollection
        Friend Sub New(grid As GridEX)
            Columns = New GridEXColumnCollection(grid)
        End Sub
    End Class

    Public Class GridEXColumnCollection
        Private ReadOnly mGrid As GridEX
        Private ReadOnly mCols As New Dictionary(Of String, GridEXColumn)(StringComparer.OrdinalIgnoreCase)
        Friend Sub New(grid As GridEX)
            mGrid = grid
        End Sub

        ''' <summary>The column with this key; created when first asked for, so settings made before binding apply once bound.</summary>
        Default Public ReadOnly Property Item(key As String) As GridEXColumn
            Get
                Dim c As GridEXColumn = Nothing
                If Not mCols.TryGetValue(key, c) Then c = New GridEXColumn(mGrid, key) : mCols(key) = c
                Return c
            End Get
        End Property

        Friend Function Find(key As String) As GridEXColumn
            Dim c As GridEXColumn = Nothing
            mCols.TryGetValue(key, c)
            Return c
        End Function

        Friend Sub Apply()
            For Each c In mCols.Values : c.Apply() : Next
        End Sub
    End Class

    Public Class GridEXColumn
        Private ReadOnly mGrid As GridEX
        Private mVisible As Boolean = True
        Public ReadOnly Property Key As String
        Friend Sub New(grid As GridEX, k As String)
            mGrid = grid : Key = k
        End Sub

        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value : Apply()
            End Set
        End Property

        Friend Sub Apply()
            For Each c As DataGridViewColumn In mGrid.Columns
                If String.Equals(c.DataPropertyName, Key, StringComparison.OrdinalIgnoreCase) Then c.Visible = mVisible
            Next
        End Sub
    End Class

    ''' <summary>A data row of the grid.</summary>
    Public Class GridEXRow
        Private ReadOnly mRow As DataRow
        Friend Sub New(r As DataRow)
            mRow = r
            Cells = New GridEXCellCollection(r)
        End Sub
        Public ReadOnly Property Cells As GridEXCellCollection
        Public ReadOnly Property RowType As RowType = RowType.Record
        Public Property RowStyle As GridEXFormatStyle
        Friend ReadOnly Property DataRow As DataRow
            Get
                Return mRow
            End Get
        End Property
    End Class

    ''' <summary>Cells by position (the table's column order) or by key (case-insensitive).</summary>
    Public Class GridEXCellCollection
        Private ReadOnly mRow As DataRow
        Friend Sub New(r As DataRow)
            mRow = r
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As GridEXCell
            Get
                Return New GridEXCell(mRow, mRow.Table.Columns(index))
            End Get
        End Property
        Default Public ReadOnly Property Item(key As String) As GridEXCell
            Get
                Dim c = mRow.Table.Columns(key)
                If c Is Nothing Then Throw New ArgumentException("No column '" & key & "'.")
                Return New GridEXCell(mRow, c)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mRow.Table.Columns.Count
            End Get
        End Property
    End Class

    Public Class GridEXCell
        Private ReadOnly mRow As DataRow
        Public ReadOnly Property Column As DataColumn
        Friend Sub New(r As DataRow, c As DataColumn)
            mRow = r : Column = c
        End Sub
        ''' <summary>The stored value as it is, DBNull included.</summary>
        Public ReadOnly Property Value As Object
            Get
                Return mRow(Column)
            End Get
        End Property
    End Class

    Public Class GridEXSelectedItem
        Private ReadOnly mGrid As GridEX
        Public ReadOnly Property RowPosition As Integer
        Friend Sub New(grid As GridEX, pos As Integer)
            mGrid = grid : RowPosition = pos
        End Sub
        Public Function GetRow() As GridEXRow
            Return mGrid.GetRow(RowPosition)
        End Function
    End Class

    ''' <summary>The selected rows in position order; Add and Clear change the grid's selection (raising SelectionChanged).</summary>
    Public Class GridEXSelectedItemCollection
        Implements IEnumerable(Of GridEXSelectedItem)
        Private ReadOnly mGrid As GridEX
        Friend Sub New(grid As GridEX)
            mGrid = grid
        End Sub
        Private Function Items() As List(Of GridEXSelectedItem)
            Return mGrid.SelectedRows.Cast(Of DataGridViewRow).Select(Function(r) r.Index).OrderBy(Function(i) i).
                Select(Function(i) New GridEXSelectedItem(mGrid, i)).ToList()
        End Function
        Public ReadOnly Property Count As Integer
            Get
                Return mGrid.SelectedRows.Count
            End Get
        End Property
        Default Public ReadOnly Property Item(index As Integer) As GridEXSelectedItem
            Get
                Return Items()(index)
            End Get
        End Property
        Public Sub Add(position As Integer)
            mGrid.Rows(position).Selected = True
        End Sub
        Public Sub Clear()
            mGrid.ClearSelection()
        End Sub
        Public Function GetEnumerator() As IEnumerator(Of GridEXSelectedItem) Implements IEnumerable(Of GridEXSelectedItem).GetEnumerator
            Return Items().GetEnumerator()
        End Function
        Private Function GetEnumerator1() As IEnumerator Implements IEnumerable.GetEnumerator
            Return GetEnumerator()
        End Function
    End Class

    Public Class RowLoadEventArgs
        Inherits EventArgs
        Public ReadOnly Property Row As GridEXRow
        Public Sub New(r As GridEXRow)
            Row = r
        End Sub
    End Class

    Public Class GridEXFormatStyle
        Public Property BackColor As Color
        Public Property ForeColor As Color
    End Class

    ''' <summary>A designer layout; no layout text exists here (LayoutString is Nothing), so the table's columns show as they are.</summary>
    Public Class GridEXLayout
        Public Property LayoutString As String
    End Class

    Public Class GridEXEditorsControlStyle
        Public Property ButtonAppearance As ButtonAppearance
    End Class

    ''' <summary>Prints the grid's shown rows with a page header, column headers and footers.</summary>
    Public Class GridEXPrintDocument
        Inherits PrintDocument
        Private mNext As Integer
        Public Property GridEX As GridEX
        Public Property PageHeaderCenter As String = ""
        Public Property PageFooterLeft As String = ""
        Public Property PageFooterCenter As String = ""
        Public Property PageFooterRight As String = ""
        Public Property FitColumns As FitColumnsMode
        ''' <summary>The page being printed, counted from 0.</summary>
        Public Property Page As Integer

        Protected Overrides Sub OnBeginPrint(e As PrintEventArgs)
            mNext = 0 : Page = 0
            MyBase.OnBeginPrint(e)
        End Sub

        Protected Overrides Sub OnPrintPage(e As PrintPageEventArgs)
            MyBase.OnPrintPage(e)
            ' Mono's printing drops text laid into a rectangle and places text in points unless the unit is Point: draw in points.
            Dim g = e.Graphics, mb = e.MarginBounds, m As New RectangleF(mb.X * 0.72F, mb.Y * 0.72F, mb.Width * 0.72F, mb.Height * 0.72F)
            g.PageUnit = GraphicsUnit.Point
            Dim f As Font = If(GridEX Is Nothing, Control.DefaultFont, GridEX.Font)
            Using bold As New Font(f, FontStyle.Bold), hf As New Font(f.FontFamily, f.Size + 4, FontStyle.Bold)
                Dim y As Single = m.Top
                Dim center As New StringFormat With {.Alignment = StringAlignment.Center}
                g.DrawString(PageHeaderCenter, hf, Brushes.Black, New RectangleF(m.Left, y, m.Width, hf.Height), center)
                y += hf.Height * 1.5F
                Dim view = If(GridEX Is Nothing, Nothing, GridEX.View)
                If view IsNot Nothing Then
                    Dim cols = GridEX.ShownColumns()
                    Dim w(cols.Count - 1) As Single, total As Single
                    For i = 0 To cols.Count - 1
                        Dim name = cols(i).ColumnName
                        Dim gc = GridEX.Columns.Cast(Of DataGridViewColumn).FirstOrDefault(Function(c) c.DataPropertyName = name)
                        w(i) = If(gc Is Nothing, g.MeasureString(name, bold).Width + 15, gc.Width * 0.75F) ' pixels to points
                        total += w(i)
                    Next
                    Dim k = If(total > m.Width OrElse FitColumns = FitColumnsMode.FitPage, m.Width / Math.Max(total, 1), 1.0F)
                    Dim rh = f.GetHeight(g) + 4
                    Dim cell = New StringFormat With {.Trimming = StringTrimming.EllipsisCharacter, .FormatFlags = StringFormatFlags.NoWrap}
                    Dim drawRow = Sub(texts As String(), fnt As Font, back As Color, fore As Color)
                                      Dim x As Single = m.Left
                                      For i = 0 To cols.Count - 1
                                          Dim r As New RectangleF(x, y, w(i) * k, rh)
                                          If Not back.IsEmpty Then Using b As New SolidBrush(back) : g.FillRectangle(b, r) : End Using
                                          g.DrawRectangle(Pens.Gray, r.X, r.Y, r.Width, r.Height)
                                          Using b As New SolidBrush(If(fore.IsEmpty, Color.Black, fore))
                                              g.SetClip(r) : g.DrawString(texts(i), fnt, b, New RectangleF(r.X + 2, r.Y + 2, r.Width - 4, r.Height - 2), cell) : g.ResetClip()
                                          End Using
                                          x += r.Width
                                      Next
                                      y += rh
                                  End Sub
                    drawRow(cols.Select(Function(c) c.Caption).ToArray(), bold, Color.LightGray, Color.Empty)
                    Dim bottom = m.Bottom - rh * 2
                    While mNext < view.Count AndAlso y + rh <= bottom
                        Dim r = view(mNext).Row
                        Dim s = GridEX.StyleOf(r)
                        drawRow(cols.Select(Function(c) CellText(r(c))).ToArray(), f, If(s Is Nothing, Color.Empty, s.BackColor), If(s Is Nothing, Color.Empty, s.ForeColor))
                        mNext += 1
                    End While
                    e.HasMorePages = mNext < view.Count
                End If
                Dim fy = m.Bottom - f.GetHeight(g)
                g.DrawString(PageFooterLeft, f, Brushes.Black, m.Left, fy)
                g.DrawString(PageFooterCenter, f, Brushes.Black, New RectangleF(m.Left, fy, m.Width, f.Height * 2), center)
                g.DrawString(PageFooterRight, f, Brushes.Black, New RectangleF(m.Left, fy, m.Width, f.Height * 2), New StringFormat With {.Alignment = StringAlignment.Far})
            End Using
            If e.HasMorePages Then Page += 1
        End Sub

        ''' <summary>A value as the grid shows it.</summary>
        Friend Shared Function CellText(v As Object) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            If TypeOf v Is Date AndAlso CDate(v).TimeOfDay = TimeSpan.Zero Then Return CDate(v).ToShortDateString()
            Return Convert.ToString(v)
        End Function
    End Class
End Namespace

Namespace Janus.Windows.GridEX.Export
    ''' <summary>Writes the grid's rows as an Excel 2003 XML workbook (SpreadsheetML), which Excel and LibreOffice open as .xls.</summary>
    Public Class GridEXExporter
        Public Property GridEX As GridEX
        Public Property ExportMode As ExportMode
        Public Property IncludeHeaders As Boolean = True
        Public Property SheetName As String = "Sheet1"

        Public Sub Export(stream As IO.Stream)
            Dim view = GridEX.View
            Dim cols = GridEX.ShownColumns()
            Dim rows As IEnumerable(Of DataRow) = If(view Is Nothing, New DataRow() {}, view.Cast(Of DataRowView).Select(Function(v) v.Row))
            If ExportMode = ExportMode.SelectedRows Then rows = GridEX.SelectedItems.Select(Function(s) s.GetRow().DataRow)
            Const ss = "urn:schemas-microsoft-com:office:spreadsheet"
            Dim w = Xml.XmlWriter.Create(stream, New Xml.XmlWriterSettings With {.CloseOutput = False})
            w.WriteProcessingInstruction("mso-application", "progid=""Excel.Sheet""")
            w.WriteStartElement("Workbook", ss)
            w.WriteAttributeString("xmlns", "ss", Nothing, ss)
            w.WriteStartElement("Styles", ss) : w.WriteStartElement("Style", ss) : w.WriteAttributeString("ID", ss, "d")
            w.WriteStartElement("NumberFormat", ss) : w.WriteAttributeString("Format", ss, "Short Date")
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
            w.WriteStartElement("Worksheet", ss) : w.WriteAttributeString("Name", ss, If(String.IsNullOrEmpty(SheetName), "Sheet1", SheetName))
            w.WriteStartElement("Table", ss)
            Dim cell = Sub(type As String, text As String, dateStyle As Boolean)
                           w.WriteStartElement("Cell", ss)
                           If dateStyle Then w.WriteAttributeString("StyleID", ss, "d")
                           w.WriteStartElement("Data", ss) : w.WriteAttributeString("Type", ss, type) : w.WriteString(text)
                           w.WriteEndElement() : w.WriteEndElement()
                       End Sub
            If IncludeHeaders Then
                w.WriteStartElement("Row", ss)
                For Each c In cols : cell("String", c.Caption, False) : Next
                w.WriteEndElement()
            End If
            Dim inv = Globalization.CultureInfo.InvariantCulture
            For Each r In rows
                w.WriteStartElement("Row", ss)
                For Each c In cols
                    Dim v = r(c)
                    If IsDBNull(v) Then
                        w.WriteStartElement("Cell", ss) : w.WriteEndElement()
                    ElseIf TypeOf v Is Date Then
                        cell("DateTime", CDate(v).ToString("yyyy-MM-dd\THH:mm:ss", inv), True)
                    ElseIf TypeOf v Is Boolean Then
                        cell("Boolean", If(CBool(v), "1", "0"), False)
                    ElseIf TypeOf v Is IConvertible AndAlso Not TypeOf v Is String AndAlso Not TypeOf v Is Char Then
                        cell("Number", Convert.ToString(v, inv), False)
                    Else
                        cell("String", Convert.ToString(v), False)
                    End If
                Next
                w.WriteEndElement()
            Next
            w.WriteEndElement() : w.WriteEndElement() : w.WriteEndElement()
            w.Flush()
        End Sub
    End Class
End Namespace
