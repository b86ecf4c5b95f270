' Stand-in for DataDynamics ActiveReports for .NET (not to be had here): the report controls, enums,
' data sources and the exception the program uses. Styling members are plain properties; Render puts
' a control onto a page of the report's Document.
Imports System.Drawing
Imports DataDynamics.ActiveReports.Document

Namespace DataDynamics.ActiveReports
    Public Enum BorderLineStyle : None : Solid : Dash : Dot : DashDot : DashDotDot : [Double] : End Enum
    Public Enum TextAlignment : Left : Right : Center : Justify : End Enum
    Public Enum SummaryType : None : GrandTotal : SubTotal : PageTotal : PageCount : End Enum
    Public Enum SummaryRunning : None : Group : All : End Enum
    Public Enum SummaryFunc : Sum : Avg : Count : Min : Max : End Enum
    <Flags> Public Enum LayoutAction : PrintSection = 1 : MoveLayout = 2 : NextRecord = 4 : End Enum
    Public Enum LineStyle : Solid : Dash : Dot : DashDot : DashDotDot : Transparent : End Enum
    Public Enum SizeModes : Clip : Stretch : Zoom : End Enum
    Public Enum PictureAlignment : TopLeft : TopRight : Center : BottomLeft : BottomRight : End Enum

    Public Class ReportException
        Inherits Exception
        Public Sub New(message As String, Optional inner As Exception = Nothing)
            MyBase.New(message, inner)
        End Sub
    End Class

    Public Class Border
        Public Property TopStyle As BorderLineStyle
        Public Property BottomStyle As BorderLineStyle
        Public Property LeftStyle As BorderLineStyle
        Public Property RightStyle As BorderLineStyle
        Public Property TopColor As Color
        Public Property BottomColor As Color
        Public Property LeftColor As Color
        Public Property RightColor As Color
    End Class

    ''' <summary>Base of every report control: position and size in inches within its section.</summary>
    Public MustInherit Class ARControl
        Implements System.ComponentModel.ISupportInitialize
        Public Property Name As String
        Public Overridable Property Left As Single
        Public Overridable Property Top As Single
        Public Overridable Property Width As Single
        Public Overridable Property Height As Single
        Public Property Visible As Boolean = True
        Public Property Style As String
        Public Property Tag As Object
        ''' <summary>
        ''' Border is stored but no Render in this stub draws it, unlike ActiveReports, which draws
        ''' the set border lines around the control.
        ''' </summary>
        Public ReadOnly Property Border As New Border
        Public Property Location As PointF
            Get
                Return New PointF(Left, Top)
            End Get
            Set(v As PointF)
                Left = v.X : Top = v.Y
            End Set
        End Property
        Public Property Size As SizeF
            Get
                Return New SizeF(Width, Height)
            End Get
            Set(v As SizeF)
                Width = v.Width : Height = v.Height
            End Set
        End Property
        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub
        ''' <summary>Adds the control's drawing to the page, r being its place on the page in inches.</summary>
        Friend MustOverride Sub Render(p As Page, r As RectangleF)
    End Class

    Public MustInherit Class TextControl
        Inherits ARControl
        Public Overridable Property Text As String
        Public Property Font As Font
        Public Property Alignment As TextAlignment
        Public Property MultiLine As Boolean
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Transparent
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            If BackColor.A > 0 Then p.Items.Add(New PageItem With {.Kind = ItemKind.Box, .Bounds = r, .Color = BackColor, .Filled = True})
            Dim ta = Css("text-align"), al = If(ta = "right", TextAlignment.Right, If(ta = "center", TextAlignment.Center, If(ta Is Nothing, Alignment, TextAlignment.Left)))
            Dim f = If(Font, New Font(If(Css("font-family"), "Arial"), If(Css("font-size") Is Nothing, 10, CSng(Val(Css("font-size")))), If(Css("font-weight") = "bold", FontStyle.Bold, FontStyle.Regular)))
            p.Items.Add(New PageItem With {.Kind = ItemKind.Text, .Bounds = r, .Text = Text, .Font = f, .Alignment = al, .Color = ForeColor})
        End Sub
        ''' <summary>A value of the Style string ("text-align: right; font-size: 8pt").</summary>
        Private Function Css(key As String) As String
            Dim m = System.Text.RegularExpressions.Regex.Match(If(Style, ""), key & "\s*:\s*([^;]+)")
            Return If(m.Success, m.Groups(1).Value.Trim().ToLowerInvariant(), Nothing)
        End Function
    End Class

    Public Class Label
        Inherits TextControl
        ''' <summary>
        ''' HyperLink is only stored and never put on the page, unlike ActiveReports, which makes
        ''' the label a clickable link.
        ''' </summary>
        Public Property HyperLink As String
    End Class

    Public Class TextBox
        Inherits TextControl
        Private _value As Object
        Public Property DataField As String
        Public Property OutputFormat As String
        ''' <summary>
        ''' DistinctField is ignored by the summaries here, unlike ActiveReports, which uses it to
        ''' count or total each distinct value only once.
        ''' </summary>
        Public Property DistinctField As String
        ''' <summary>
        ''' CanGrow and CanShrink never change a box's height in this stub, unlike ActiveReports,
        ''' where they let the box grow or shrink to fit its text.
        ''' </summary>
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property SummaryType As SummaryType
        Public Property SummaryRunning As SummaryRunning
        Public Property SummaryGroup As String
        Public Property SummaryFunc As SummaryFunc
        ''' <summary>Setting Text drops the value; setting Value shows it through OutputFormat.</summary>
        Public Overrides Property Text As String
            Get
                Return MyBase.Text
            End Get
            Set(v As String)
                MyBase.Text = v : _value = v
            End Set
        End Property
        Public Property Value As Object
            Get
                Return _value
            End Get
            Set(v As Object)
                MyBase.Text = FormatValue(v, OutputFormat) : _value = v
            End Set
        End Property
        Friend Shared Function FormatValue(v As Object, fmt As String) As String
            If v Is Nothing OrElse IsDBNull(v) Then Return ""
            Try
                If Not String.IsNullOrEmpty(fmt) AndAlso (IsNumeric(v) OrElse TypeOf v Is Date) AndAlso Not TypeOf v Is String Then Return Microsoft.VisualBasic.Format(v, fmt)
                Return CStr(v)
            Catch
                Return v.ToString()
            End Try
        End Function
    End Class

    Public Class CheckBox
        Inherits TextControl
        Public Property DataField As String
        Public Property Checked As Boolean
        ''' <summary>
        ''' CheckAlignment is ignored by Render, which always puts the box at the middle left,
        ''' unlike ActiveReports, which places the box as this property says.
        ''' </summary>
        Public Property CheckAlignment As ContentAlignment = ContentAlignment.MiddleLeft
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            Dim s = Math.Min(0.13F, If(r.Height > 0, r.Height, 0.13F))
            Dim b As New RectangleF(r.X, r.Y + (r.Height - s) / 2, s, s)
            p.Items.Add(New PageItem With {.Kind = ItemKind.Box, .Bounds = b, .Color = Color.Black, .Weight = 1})
            If Checked Then
                p.Items.Add(New PageItem With {.Kind = ItemKind.Line, .Bounds = b, .Color = Color.Black, .Weight = 1})
                p.Items.Add(New PageItem With {.Kind = ItemKind.Line, .Bounds = New RectangleF(b.Right, b.Y, -s, s), .Color = Color.Black, .Weight = 1})
            End If
            MyBase.Render(p, New RectangleF(r.X + s + 0.05F, r.Y, Math.Max(0, r.Width - s - 0.05F), r.Height))
        End Sub
    End Class

    Public Class Picture
        Inherits ARControl
        Public Property Image As Image
        Public Property ImageData As IO.Stream
        Public Property SizeMode As SizeModes
        Public Property PictureAlignment As PictureAlignment
        Public Property LineColor As Color
        Public Property LineWeight As Single
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            If Image Is Nothing Then Return
            Dim w = Image.Width / If(Image.HorizontalResolution > 0, Image.HorizontalResolution, 96), h = Image.Height / If(Image.VerticalResolution > 0, Image.VerticalResolution, 96)
            If SizeMode = SizeModes.Zoom Then
                Dim f = Math.Min(r.Width / w, r.Height / h) : w *= f : h *= f
            End If
            Dim d As RectangleF = r
            If SizeMode <> SizeModes.Stretch Then
                d = New RectangleF(r.X, r.Y, w, h)
                If PictureAlignment = PictureAlignment.Center Then d.Offset((r.Width - w) / 2, (r.Height - h) / 2)
                If PictureAlignment = PictureAlignment.TopRight OrElse PictureAlignment = PictureAlignment.BottomRight Then d.X = r.Right - w
                If PictureAlignment >= PictureAlignment.BottomLeft Then d.Y = r.Bottom - h
            End If
            p.Items.Add(New PageItem With {.Kind = ItemKind.Image, .Bounds = d, .Image = Image, .Clip = r})
        End Sub
    End Class

    ''' <summary>A line from (X1,Y1) to (X2,Y2); Left/Top/Width/Height move and size it.</summary>
    Public Class Line
        Inherits ARControl
        Public Property X1 As Single
        Public Property Y1 As Single
        Public Property X2 As Single
        Public Property Y2 As Single
        Public Property LineWeight As Single = 1
        Public Property LineStyle As LineStyle
        Public Property LineColor As Color = Color.Black
        Public Overrides Property Left As Single
            Get
                Return Math.Min(X1, X2)
            End Get
            Set(v As Single)
                Dim d = v - Left : X1 += d : X2 += d
            End Set
        End Property
        Public Overrides Property Top As Single
            Get
                Return Math.Min(Y1, Y2)
            End Get
            Set(v As Single)
                Dim d = v - Top : Y1 += d : Y2 += d
            End Set
        End Property
        Public Overrides Property Width As Single
            Get
                Return Math.Abs(X2 - X1)
            End Get
            Set(v As Single)
                If X2 >= X1 Then X2 = X1 + v Else X1 = X2 + v
            End Set
        End Property
        Public Overrides Property Height As Single
            Get
                Return Math.Abs(Y2 - Y1)
            End Get
            Set(v As Single)
                If Y2 >= Y1 Then Y2 = Y1 + v Else Y1 = Y2 + v
            End Set
        End Property
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            If LineStyle = LineStyle.Transparent Then Return
            p.Items.Add(New PageItem With {.Kind = ItemKind.Line, .Bounds = New RectangleF(r.X + X1 - Left, r.Y + Y1 - Top, X2 - X1, Y2 - Y1), .Weight = LineWeight, .Color = LineColor, .Dash = LineStyle})
        End Sub
    End Class

    Public Class Shape
        Inherits ARControl
        Public Property LineWeight As Single = 1
        Public Property LineColor As Color = Color.Black
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            p.Items.Add(New PageItem With {.Kind = ItemKind.Box, .Bounds = r, .Weight = LineWeight, .Color = LineColor})
        End Sub
    End Class

    ''' <summary>Holds a report that the engine runs each time the section holding it is printed.</summary>
    Public Class SubReport
        Inherits ARControl
        Public Property Report As ActiveReport
        Public Property CloseBorder As Boolean
        Public Property ReportName As String
        Friend Content As Page
        Friend Overrides Sub Render(p As Page, r As RectangleF)
            If Content Is Nothing Then Return
            For Each it In Content.Items
                Dim c = it.Clone() : c.Bounds.Offset(r.X, r.Y) : c.Clip.Offset(r.X, r.Y) : p.Items.Add(c)
            Next
        End Sub
    End Class
End Namespace

Namespace DataDynamics.ActiveReports.DataSources
    ''' <summary>ConnectionString + SQL, read through the ADODB stand-in when the report runs.</summary>
    Public MustInherit Class DataSourceBase
        Public Property ConnectionString As String
        Public Property SQL As String
        ''' <summary>
        ''' CommandTimeout is stored but Read never applies it to the query, unlike ActiveReports,
        ''' which uses it as the command's timeout.
        ''' </summary>
        Public Property CommandTimeout As Integer = 30
        Friend Function Read(cols As List(Of String)) As List(Of Object())
            Dim rows As New List(Of Object())
            Dim cn As New ADODB.Connection, rs As New ADODB.Recordset
            cn.ConnectionString = ConnectionString : cn.Open()
            Try
                rs.Open(SQL, cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                For i = 0 To rs.Fields.Count - 1 : cols.Add(rs.Fields(i).Name) : Next
                Do While Not rs.EOF
                    Dim row(cols.Count - 1) As Object
                    For i = 0 To cols.Count - 1 : row(i) = rs.Fields(i).Value : Next
                    rows.Add(row) : rs.MoveNext()
                Loop
                rs.Close()
            Finally
                cn.Close()
            End Try
            Return rows
        End Function
    End Class

    Public Class OleDBDataSource
        Inherits DataSourceBase
        Public Sub New()
        End Sub
        Public Sub New(connectionString As String, sql As String, commandTimeout As Integer)
            Me.ConnectionString = connectionString : Me.SQL = sql : Me.CommandTimeout = commandTimeout
        End Sub
    End Class

    ''' <summary>
    ''' This stub reads through the same ADODB path as OleDBDataSource, unlike ActiveReports, where
    ''' this source connects through the SQL Server client.
    ''' </summary>
    Public Class SqlDBDataSource
        Inherits DataSourceBase
    End Class
End Namespace
