' Stand-in for Janus.Windows.Schedule (Janus appointment book, not to be had here): a day view drawn on a panel,
' one column for each of its Dates and half-hour rows, with its appointments; and its print document.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace Janus.Windows.Schedule
    Public Enum VisualStyle : Standard : Office2003 : End Enum
    Public Enum TimeFormat : Hours12 : Hours24 : TwentyFour : End Enum
    Public Enum ScheduleDayOfWeek : Sunday : Monday : Tuesday : Wednesday : Thursday : Friday : Saturday : End Enum
    Public Enum DayViewPrintMode : DateGrid : End Enum

    Public Class ScheduleFormatStyle
        Public Property BackColor As Color
    End Class

    Public Class ScheduleAppointment
        Public Property StartTime As Date
        Public Property EndTime As Date
        Public Property Text As String = ""
        Public Property Description As String = ""
        Public Property Key As Object
        Public Property ImageIndex2 As Integer = -1
        Public ReadOnly Property FormatStyle As New ScheduleFormatStyle
    End Class

    Public Class AppointmentEventArgs
        Inherits EventArgs
        Public ReadOnly Property Appointment As ScheduleAppointment
        Public Sub New(a As ScheduleAppointment)
            Appointment = a
        End Sub
    End Class

    ''' <summary>The selected time: the clicked half hour of the clicked day.</summary>
    Public Class SelectedDays
        Public Property Start As Date
        Public Property [End] As Date
    End Class

    ''' <summary>A list that redraws its schedule when it changes.</summary>
    Public Class ScheduleList(Of T)
        Inherits ObjectModel.Collection(Of T)
        Private ReadOnly mOwner As Control
        Friend Sub New(owner As Control)
            mOwner = owner
        End Sub
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : mOwner.Invalidate()
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : mOwner.Invalidate()
        End Sub
    End Class

    ''' <summary>The day view. A click selects a half hour (SelectedDays); a double click on an appointment raises AppointmentDoubleClick.</summary>
    Public Class Schedule
        Inherits Panel
        Implements ISupportInitialize
        Friend Const HeadHeight = 24, TimeWidth = 48
        Public Event AppointmentDoubleClick(sender As Object, e As AppointmentEventArgs)
        Public Sub New()
            DoubleBuffered = True : AutoScroll = True : BackColor = Color.White : BorderStyle = BorderStyle.FixedSingle
            Dates = New ScheduleList(Of Date)(Me)
            Appointments = New ScheduleList(Of ScheduleAppointment)(Me)
            AutoScrollMinSize = New Size(0, HeadHeight + 48 * SlotHeight)
        End Sub
        Public ReadOnly Property Dates As ScheduleList(Of Date)
        Public ReadOnly Property Appointments As ScheduleList(Of ScheduleAppointment)
        Public ReadOnly Property SelectedDays As New SelectedDays
        Public Property [Date] As Date = Today
        Public Property FirstDayOfWeek As ScheduleDayOfWeek
        Public Property WorkStartTime As TimeSpan = TimeSpan.FromHours(8)
        Public Property WorkEndTime As TimeSpan = TimeSpan.FromHours(17)
        Public Property ImageList As ImageList
        Public Property MinDate As Date
        Public Property MultiSelect As Boolean
        Public Property ShowAllDayArea As Boolean
        Public Property TimeFormat As TimeFormat
        Public Property VisualStyle As VisualStyle
        Public ReadOnly Property SlotHeight As Integer = 20
        ''' <summary>The time shown at the top; the view scrolls there.</summary>
        Private mFirst As TimeSpan
        Public Property FirstVisibleTime As TimeSpan
            Get
                Return If(IsHandleCreated, TimeSpan.FromMinutes(-AutoScrollPosition.Y / SlotHeight * 30), mFirst)
            End Get
            Set(value As TimeSpan)
                mFirst = value
                If IsHandleCreated Then AutoScrollPosition = New Point(0, CInt(value.TotalMinutes / 30 * SlotHeight))
            End Set
        End Property
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            BeginInvoke(New MethodInvoker(Sub() FirstVisibleTime = mFirst)) ' once the scroll range is laid out
        End Sub

        ''' <summary>The days shown: Dates, or Date when Dates is empty.</summary>
        Friend Function Days() As List(Of Date)
            Dim l = Dates.Select(Function(d) d.Date).Distinct().OrderBy(Function(d) d).ToList()
            If l.Count = 0 Then l.Add([Date].Date)
            Return l
        End Function

        ''' <summary>Draws the days from one time to another into a rectangle; returns each appointment's rectangle.</summary>
        Friend Function Draw(g As Graphics, r As Rectangle, fromTime As TimeSpan, toTime As TimeSpan, slotH As Single, headFont As Font, headY As Single) As List(Of Tuple(Of ScheduleAppointment, RectangleF))
            Dim hits As New List(Of Tuple(Of ScheduleAppointment, RectangleF))
            Dim days = Me.Days(), colW = (r.Width - TimeWidth) / CSng(days.Count), slots = CInt(Math.Ceiling((toTime - fromTime).TotalMinutes / 30))
            Dim top = r.Top + HeadHeight
            Using work As New SolidBrush(Color.FromArgb(255, 255, 230)), sel As New SolidBrush(Color.FromArgb(200, 220, 255))
                For s = 0 To slots - 1
                    Dim t = fromTime + TimeSpan.FromMinutes(30 * s), y = top + s * slotH
                    If t >= WorkStartTime AndAlso t < WorkEndTime Then g.FillRectangle(work, r.Left + TimeWidth, y, r.Width - TimeWidth, slotH)
                    g.DrawLine(If(t.Minutes = 0, Pens.Gray, Pens.Gainsboro), r.Left + If(t.Minutes = 0, 0, TimeWidth), y, r.Right, y)
                    If t.Minutes = 0 Then g.DrawString(t.ToString("hh\:mm"), Font, Brushes.Black, r.Left + 2, y + 1)
                    For i = 0 To days.Count - 1
                        If days(i) + t = SelectedDays.Start AndAlso SelectedDays.Start <> Date.MinValue Then g.FillRectangle(sel, r.Left + TimeWidth + i * colW, y, colW, slotH)
                    Next
                Next
            End Using
            For i = 0 To days.Count - 1
                Dim x = r.Left + TimeWidth + i * colW
                g.DrawLine(Pens.Gray, x, r.Top, x, top + slots * slotH)
                Dim dayStart = days(i) + fromTime, dayEnd = days(i) + toTime
                Dim apps = Appointments.Where(Function(a) a.EndTime > dayStart AndAlso a.StartTime < dayEnd).OrderBy(Function(a) a.StartTime).ToList()
                For k = 0 To apps.Count - 1
                    Dim a = apps(k)
                    ' Overlapping appointments share the column side by side.
                    Dim lane = apps.Take(k).Count(Function(o) o.EndTime > a.StartTime)
                    Dim lanes = apps.Where(Function(o) o.EndTime > a.StartTime AndAlso o.StartTime < a.EndTime).Count()
                    Dim y1 = top + CSng(((If(a.StartTime < dayStart, dayStart, a.StartTime)) - dayStart).TotalMinutes / 30 * slotH)
                    Dim y2 = top + CSng(((If(a.EndTime > dayEnd, dayEnd, a.EndTime)) - dayStart).TotalMinutes / 30 * slotH)
                    Dim w = colW / Math.Max(lanes, 1)
                    Dim ar As New RectangleF(x + 2 + Math.Min(lane, lanes - 1) * w, y1 + 1, w - 4, Math.Max(y2 - y1 - 2, slotH / 2))
                    Using b As New SolidBrush(If(a.FormatStyle.BackColor.IsEmpty, Color.LightSteelBlue, a.FormatStyle.BackColor))
                        g.FillRectangle(b, ar)
                    End Using
                    g.DrawRectangle(Pens.DimGray, ar.X, ar.Y, ar.Width, ar.Height)
                    Dim tx = ar.X + 2
                    If ImageList IsNot Nothing AndAlso a.ImageIndex2 >= 0 AndAlso a.ImageIndex2 < ImageList.Images.Count Then g.DrawImage(ImageList.Images(a.ImageIndex2), tx, ar.Y + 2) : tx += ImageList.ImageSize.Width + 2
                    g.DrawString(a.Text & If(a.Description <> "", vbLf & a.Description, ""), Font, Brushes.Black, New RectangleF(tx, ar.Y + 1, ar.Right - tx, ar.Height - 1))
                    hits.Add(Tuple.Create(a, ar))
                Next
            Next
            ' The day headings stay at headY (the top of the view while it scrolls).
            g.FillRectangle(SystemBrushes.Control, r.Left, headY, r.Width, HeadHeight)
            For i = 0 To days.Count - 1
                g.DrawString(days(i).ToString("ddd d. MMM"), headFont, Brushes.Black, New RectangleF(r.Left + TimeWidth + i * colW, headY, colW, HeadHeight), New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center})
                g.DrawLine(Pens.Gray, r.Left + TimeWidth + i * colW, headY, r.Left + TimeWidth + i * colW, headY + HeadHeight)
            Next
            g.DrawRectangle(Pens.Gray, r.Left, r.Top, r.Width - 1, HeadHeight + slots * slotH)
            g.DrawLine(Pens.Gray, r.Left, headY + HeadHeight, r.Right, headY + HeadHeight)
            Return hits
        End Function

        Private mHits As New List(Of Tuple(Of ScheduleAppointment, RectangleF))
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(0, AutoScrollPosition.Y, ClientSize.Width, HeadHeight + 48 * SlotHeight)
            Using bold As New Font(Font, FontStyle.Bold)
                mHits = Draw(e.Graphics, r, TimeSpan.Zero, TimeSpan.FromDays(1), SlotHeight, bold, 0)
            End Using
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e) : Invalidate()
        End Sub
        Protected Overrides Sub OnScroll(se As ScrollEventArgs)
            MyBase.OnScroll(se) : Invalidate()
        End Sub
        Protected Overrides Sub OnMouseWheel(e As MouseEventArgs)
            MyBase.OnMouseWheel(e) : Invalidate()
        End Sub

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Focus()
            Dim days = Me.Days(), colW = (ClientSize.Width - TimeWidth) / CSng(days.Count)
            Dim slot = CInt(Math.Floor((e.Y - AutoScrollPosition.Y - HeadHeight) / CDbl(SlotHeight)))
            Dim col = CInt(Math.Floor((e.X - TimeWidth) / colW))
            If e.Y >= HeadHeight AndAlso slot >= 0 AndAlso slot < 48 AndAlso col >= 0 AndAlso col < days.Count Then
                SelectedDays.Start = days(col).AddMinutes(30 * slot)
                SelectedDays.End = SelectedDays.Start.AddMinutes(30)
                Invalidate()
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseDoubleClick(e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            Dim hit = mHits.LastOrDefault(Function(h) h.Item2.Contains(e.Location))
            If hit IsNot Nothing AndAlso e.Y >= HeadHeight Then RaiseEvent AppointmentDoubleClick(Me, New AppointmentEventArgs(hit.Item1))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>Prints the schedule's days from its WorkStartTime to EndTime on one page, with header and footers.</summary>
    Public Class SchedulePrintDocument
        Inherits Component
        Public Sub New()
            AddHandler PrintDocument.PrintPage, AddressOf PrintPage
        End Sub
        Public ReadOnly Property PrintDocument As New PrintDocument
        Public Property Schedule As Schedule
        Public Property HeaderCenter As String = ""
        Public Property FooterLeft As String = ""
        Public Property FooterRight As String = ""
        Public Property EndTime As TimeSpan = TimeSpan.FromHours(24)
        Public Property DateHeadingsFont As Font = Control.DefaultFont
        Public Property ShowDateHeader As Boolean
        Public Property CompressWeekEnds As Boolean
        Public Property DayViewPrintMode As DayViewPrintMode
        Public Property DocumentName As String
            Get
                Return PrintDocument.DocumentName
            End Get
            Set(value As String)
                PrintDocument.DocumentName = value
            End Set
        End Property

        Private Sub PrintPage(sender As Object, e As PrintPageEventArgs)
            ' Mono's printing drops text laid into a rectangle and places text in points unless the unit is Point: draw in points.
            Dim g = e.Graphics, mb = e.MarginBounds, m As New Rectangle(CInt(mb.X * 0.72), CInt(mb.Y * 0.72), CInt(mb.Width * 0.72), CInt(mb.Height * 0.72)), f = Control.DefaultFont
            g.PageUnit = GraphicsUnit.Point
            Using hf As New Font(f.FontFamily, f.Size + 4, FontStyle.Bold)
                g.DrawString(HeaderCenter, hf, Brushes.Black, New RectangleF(m.Left, m.Top, m.Width, hf.Height), New StringFormat With {.Alignment = StringAlignment.Center})
                Dim fy = m.Bottom - f.GetHeight(g)
                g.DrawString(FooterLeft, f, Brushes.Black, m.Left, fy)
                g.DrawString(FooterRight, f, Brushes.Black, New RectangleF(m.Left, fy, m.Width, f.Height * 2), New StringFormat With {.Alignment = StringAlignment.Far})
                If Schedule Is Nothing Then Return
                Dim fromT = If(Schedule.WorkStartTime < EndTime, Schedule.WorkStartTime, TimeSpan.Zero)
                Dim r As New Rectangle(m.Left, m.Top + CInt(hf.Height * 1.5), m.Width, m.Height - CInt(hf.Height * 1.5) - CInt(f.Height * 2))
                Dim slots = Math.Max(1, CInt(Math.Ceiling((EndTime - fromT).TotalMinutes / 30)))
                Using df As New Font(f, FontStyle.Bold)
                    Schedule.Draw(g, r, fromT, EndTime, CSng(r.Height - Schedule.HeadHeight) / slots, df, r.Top)
                End Using
            End Using
        End Sub
    End Class
End Namespace
