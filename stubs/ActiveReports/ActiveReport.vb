' Stand-in for DataDynamics ActiveReports for .NET (not to be had here): ActiveReport, a section
' report built in code. Run() raises the report's events in ActiveReports' order, reads the data
' source, fills bound controls and summaries, honours LayoutAction and sub-reports, and lays the
' sections out onto the pages of Document.
Imports System.Drawing
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports
    Public Class FetchEventArgs
        Inherits EventArgs
        Public Property EOF As Boolean = True
    End Class
    Public Delegate Sub FetchEventHandler(sender As Object, eArgs As FetchEventArgs)

    Public Class ActiveReport
        Inherits System.ComponentModel.Component
        Implements System.ComponentModel.ISupportInitialize
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        Public ReadOnly Property Sections As New SectionCollection
        Public ReadOnly Property PageSettings As New PageSettings
        Public ReadOnly Property StyleSheet As New List(Of Object)
        Public ReadOnly Property Document As New Global.DataDynamics.ActiveReports.Document.Document
        Public Property PrintWidth As Single = 6.5
        Public Property DataSource As Object
        Public Property MasterReport As Boolean = True
        ''' <summary>
        ''' Script is only stored here and never run; ActiveReports compiles the report's script and
        ''' runs its event handlers while the report runs.
        ''' </summary>
        Public Property Script As String
        ''' <summary>Set in Detail's Format; reset to all three flags before each Format.</summary>
        Public Property LayoutAction As LayoutAction = LayoutAction.PrintSection Or LayoutAction.MoveLayout Or LayoutAction.NextRecord
        Public ReadOnly Property PageNumber As Integer
            Get
                Return _pageNo
            End Get
        End Property
        Public Event ReportStart As EventHandler
        Public Event DataInitialize As EventHandler
        Public Event FetchData As FetchEventHandler
        Public Event NoData As EventHandler
        Public Event ReportEnd As EventHandler

        Private _cols As List(Of String), _rows As List(Of Object()), _cur As Object()
        Private _pageNo, _col As Integer, _page As Page, _y, _colTop, _maxY As Single
        Private _sub As Boolean, _ph As PageHeader, _pf As PageFooter, _det As Detail
        Private ReadOnly _sums As New Dictionary(Of TextBox, Double())  ' sum, count, min, max

        ''' <summary>Runs the report into Document (its earlier pages are dropped).</summary>
        Public Sub Run(Optional syncDocument As Boolean = False)
            Document.Pages.Clear() : _pageNo = 0 : _rows = Nothing : _cur = Nothing : _sums.Clear()
            RaiseEvent ReportStart(Me, EventArgs.Empty)
            Dim ds = TryCast(DataSource, DataSources.DataSourceBase)
            If ds IsNot Nothing Then
                _cols = New List(Of String)
                Try
                    _rows = ds.Read(_cols)
                Catch ex As Exception
                    Throw New ReportException("Data source: " & ex.Message, ex)
                End Try
            End If
            RaiseEvent DataInitialize(Me, EventArgs.Empty)
            _ph = Sections.OfType(Of PageHeader).FirstOrDefault() : _pf = Sections.OfType(Of PageFooter).FirstOrDefault()
            _det = Sections.OfType(Of Detail).FirstOrDefault()
            Dim ghs = Sections.OfType(Of GroupHeader).ToList(), gfs = Sections.OfType(Of GroupFooter).Reverse().ToList()
            For Each s In Sections
                For Each t In s.Controls.OfType(Of TextBox)().Where(Function(x) x.SummaryType <> SummaryType.None)
                    _sums(t) = Nothing
                Next
            Next
            ' The first record is read before any section is formatted (NoData when there is none);
            ' the report header goes above the page header on page 1.
            Dim keys(ghs.Count - 1) As Object, rec = 0, more = Fetch(rec)
            If more AndAlso _rows IsNot Nothing Then _cur = _rows(0)
            If Not more Then RaiseEvent NoData(Me, EventArgs.Empty)
            NewPage(Sections.OfType(Of ReportHeader).FirstOrDefault())
            Do While more
                Dim row = If(_rows Is Nothing, Nothing, _rows(rec)), g0 = -1
                For i = 0 To ghs.Count - 1
                    If rec = 0 OrElse Not Object.Equals(Field(ghs(i).DataField, row), keys(i)) Then g0 = i : Exit For
                Next
                If g0 >= 0 Then
                    If rec > 0 Then
                        For i = ghs.Count - 1 To g0 Step -1
                            If i < gfs.Count Then Emit(gfs(i))
                        Next
                    End If
                    _cur = row
                    For i = g0 To ghs.Count - 1
                        keys(i) = Field(ghs(i).DataField, row)
                        For Each t In _sums.Keys.ToList()
                            ' Summaries are reset only at group breaks, so a PageTotal summary
                            ' keeps counting across pages here, unlike ActiveReports, where a page
                            ' total covers each page on its own.
                            If String.Equals(t.SummaryGroup, ghs(i).Name, StringComparison.OrdinalIgnoreCase) AndAlso (t.SummaryRunning = SummaryRunning.Group OrElse (t.SummaryType = SummaryType.SubTotal AndAlso t.SummaryRunning = SummaryRunning.None)) Then _sums(t) = Nothing
                        Next
                        Emit(ghs(i))
                    Next
                End If
                _cur = row
                For Each t In _sums.Keys.ToList() : Accumulate(t) : Next
                If _det IsNot Nothing Then
                    Do
                        LayoutAction = LayoutAction.PrintSection Or LayoutAction.MoveLayout Or LayoutAction.NextRecord
                        FormatSection(_det)
                        Dim la = LayoutAction
                        Place(_det, (la And LayoutAction.PrintSection) <> 0, (la And LayoutAction.MoveLayout) <> 0)
                        If (la And LayoutAction.NextRecord) <> 0 Then Exit Do
                    Loop
                End If
                rec += 1 : more = Fetch(rec)
            Loop
            If rec > 0 Then
                For i = ghs.Count - 1 To 0 Step -1
                    If i < gfs.Count Then Emit(gfs(i))
                Next
            End If
            Emit(Sections.OfType(Of ReportFooter).FirstOrDefault())
            EndPage()
            RaiseEvent ReportEnd(Me, EventArgs.Empty)
        End Sub

        ''' <summary>Raises FetchData for record rec; True when there is one (a report without data
        ''' source has one unless its FetchData handler says otherwise).</summary>
        Private Function Fetch(rec As Integer) As Boolean
            Dim fe As New FetchEventArgs With {.EOF = _rows Is Nothing OrElse rec >= _rows.Count}
            RaiseEvent FetchData(Me, fe)
            Return Not If(_rows Is Nothing, fe.EOF AndAlso (rec > 0 OrElse FetchDataEvent IsNot Nothing), rec >= _rows.Count)
        End Function

        ''' <summary>The value of a field of row by name; "Table.Field" also matches "Field" and back.</summary>
        Private Function Field(name As String, row As Object(), Optional ByRef found As Boolean = False) As Object
            found = False
            If row Is Nothing OrElse String.IsNullOrEmpty(name) Then Return Nothing
            Dim tail = Function(s As String) s.Substring(s.LastIndexOf("."c) + 1)
            Dim i = _cols.FindIndex(Function(c) String.Equals(c, name, StringComparison.OrdinalIgnoreCase))
            If i < 0 Then i = _cols.FindIndex(Function(c) String.Equals(tail(c), tail(name), StringComparison.OrdinalIgnoreCase))
            found = i >= 0
            Return If(found, row(i), Nothing)
        End Function

        Private Sub Accumulate(t As TextBox)
            Dim ok As Boolean, v = Field(t.DataField, _cur, ok)
            If Not ok OrElse v Is Nothing OrElse IsDBNull(v) Then Return
            Dim a = If(_sums(t), {0, 0, Double.MaxValue, Double.MinValue}), d = If(IsNumeric(v), CDbl(v), 0)
            _sums(t) = {a(0) + d, a(1) + 1, Math.Min(a(2), d), Math.Max(a(3), d)}
        End Sub

        ''' <summary>Fills the section's bound controls and summaries, then raises its Format.</summary>
        Private Sub FormatSection(s As Section)
            For Each c In s.Controls
                Dim ok As Boolean, t = TryCast(c, TextBox), k = TryCast(c, CheckBox)
                If t IsNot Nothing AndAlso t.SummaryType <> SummaryType.None Then
                    Dim a = _sums(t)
                    t.Value = If(a Is Nothing, 0, Choose(t.SummaryFunc + 1, a(0), a(0) / a(1), a(1), a(2), a(3)))
                ElseIf t IsNot Nothing Then
                    Dim v = Field(t.DataField, _cur, ok)
                    If ok Then t.Value = v
                ElseIf k IsNot Nothing Then
                    Dim v = Field(k.DataField, _cur, ok)
                    If ok Then k.Checked = Not IsDBNull(v) AndAlso CBool(v)
                End If
            Next
            s.Raise(0)
        End Sub

        Private Sub Emit(s As Section)
            If s Is Nothing Then Return
            FormatSection(s) : Place(s, True, True)
        End Sub

        Private Function Paper() As SizeF
            Dim w = PageSettings.PaperWidth, h = PageSettings.PaperHeight
            Return If(PageSettings.Orientation = PageOrientation.Landscape AndAlso w < h, New SizeF(h, w), New SizeF(w, h))
        End Function

        Private Function Bottom() As Single
            If _sub Then Return Single.MaxValue
            Return Paper.Height - PageSettings.Margins.Bottom - If(_pf IsNot Nothing AndAlso _pf.Visible, _pf.Height, 0)
        End Function

        Private Sub NewPage(Optional first As Section = Nothing)
            _pageNo += 1
            _page = New Page(Paper.Width, Paper.Height) : Document.Pages.Add(_page)
            _y = If(_sub, 0, PageSettings.Margins.Top)
            _col = 0 : _colTop = _y : _maxY = _y
            Emit(first)
            If Not _sub AndAlso _ph IsNot Nothing Then Emit(_ph)
        End Sub

        Private Sub EndPage()
            If _sub OrElse _pf Is Nothing Then Return
            FormatSection(_pf)
            If _pf.Visible Then Render(_pf, Arrange(_pf), PageSettings.Margins.Left, Paper.Height - PageSettings.Margins.Bottom - _pf.Height)
        End Sub

        ''' <summary>Places a formatted section at the layout position (breaking the page or, for a
        ''' multi-column Detail, the column when it does not fit), prints it and/or moves past it.</summary>
        Private Sub Place(s As Section, print As Boolean, move As Boolean)
            If Not s.Visible Then Return
            Dim cols = If(s Is _det, Math.Max(1, _det.ColumnCount), 1)
            If s IsNot _det Then _y = Math.Max(_y, _maxY) : _col = 0
            Dim items = Arrange(s), h = s.Height
            For Each it In items : h = Math.Max(h, it.Value.Bottom) : Next
            If _y + h > Bottom() AndAlso TypeOf s IsNot PageHeader Then
                If _col < cols - 1 Then
                    _col += 1 : _y = _colTop
                Else
                    EndPage() : NewPage()
                End If
            End If
            Dim x = PageSettings.Margins.Left
            If cols > 1 Then x += _col * ((PrintWidth - _det.ColumnSpacing * (cols - 1)) / cols + _det.ColumnSpacing)
            If print Then s.Raise(1) : Render(s, items, If(_sub, 0, x), _y) : s.Raise(2)
            If move Then _y += h
            _maxY = Math.Max(_maxY, _y)
            If s IsNot _det Then _colTop = _y
        End Sub

        ''' <summary>Where each visible control goes within its section. Controls whose Location is
        ''' missing (more than one at 0,0) are set side by side in declared order; sub-reports are
        ''' run here and take the height of their content.</summary>
        Private Function Arrange(s As Section) As List(Of KeyValuePair(Of ARControl, RectangleF))
            Dim res As New List(Of KeyValuePair(Of ARControl, RectangleF))
            Dim vis = s.Controls.Where(Function(c) c.Visible).ToList()
            Dim flow = vis.Where(Function(c) TypeOf c IsNot Line AndAlso c.Left = 0 AndAlso c.Top = 0).Count() > 1
            Dim fx, fy, lineH As Single
            For Each c In vis
                Dim r As New RectangleF(c.Left, c.Top, c.Width, c.Height)
                Dim sr = TryCast(c, SubReport)
                If sr IsNot Nothing Then
                    sr.Content = Nothing
                    If sr.Report IsNot Nothing Then
                        sr.Report._sub = True : sr.Report.PrintWidth = If(r.Width > 0, r.Width, PrintWidth)
                        sr.Report.Run()
                        sr.Content = sr.Report.Document.Pages(0) : r.Height = Math.Max(r.Height, sr.Report._y)
                    End If
                End If
                If flow AndAlso TypeOf c IsNot Line AndAlso c.Left = 0 AndAlso c.Top = 0 Then
                    If r.Width <= 0 Then r.Width = 1
                    If fx > 0 AndAlso fx + r.Width > PrintWidth Then fx = 0 : fy += lineH : lineH = 0
                    r.X = fx : r.Y = fy : fx += r.Width + 0.05F : lineH = Math.Max(lineH, Math.Max(r.Height, 0.2F))
                End If
                res.Add(New KeyValuePair(Of ARControl, RectangleF)(c, r))
            Next
            Return res
        End Function

        Private Sub Render(s As Section, items As List(Of KeyValuePair(Of ARControl, RectangleF)), x As Single, y As Single)
            For Each it In items
                Dim r = it.Value : r.Offset(x, y) : it.Key.Render(_page, r)
            Next
        End Sub
    End Class
End Namespace
