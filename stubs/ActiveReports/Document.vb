' Stand-in for DataDynamics ActiveReports for .NET (not to be had here): the Document a report run
' fills with pages, which the Viewer shows and Print sends to a printer through PrintDocument.
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing

Namespace DataDynamics.ActiveReports.Document
    Public Enum PageOrientation : [Default] : Portrait : Landscape : End Enum
    Public Enum ItemKind : Text : Line : Box : Image : End Enum

    ''' <summary>One drawing on a page; Bounds in inches from the paper's top left (a line runs from
    ''' Bounds.Location by Bounds.Size).</summary>
    Public Class PageItem
        Public Kind As ItemKind
        Public Bounds, Clip As RectangleF
        Public Text As String
        Public Font As Font
        Public Alignment As TextAlignment
        Public Filled As Boolean
        Public Color As Color = Color.Black
        Public Weight As Single = 1
        Public Dash As LineStyle
        Public Image As Image
        Public Function Clone() As PageItem
            Return DirectCast(MemberwiseClone(), PageItem)
        End Function
    End Class

    Public Class Page
        Public Property Width As Single
        Public Property Height As Single
        Public ReadOnly Property Items As New List(Of PageItem)
        Public Sub New(width As Single, height As Single)
            Me.Width = width : Me.Height = height
        End Sub
        ''' <summary>Draws the page onto g: scale page units an inch, the paper's corner at (x, y). The
        ''' unit must be Pixel or Point; text goes at a point, clipped (Mono's libgdiplus drops text laid
        ''' into a rectangle when printing, and places printed text in points).</summary>
        Public Sub Draw(g As Graphics, scale As Single, x As Single, y As Single)
            For Each it In Items
                Dim r As New RectangleF(x + it.Bounds.X * scale, y + it.Bounds.Y * scale, it.Bounds.Width * scale, it.Bounds.Height * scale)
                Select Case it.Kind
                    Case ItemKind.Text
                        If String.IsNullOrEmpty(it.Text) Then Continue For
                        Dim f0 = If(it.Font, SystemFonts.DefaultFont), st = g.Save()
                        Using sf As New StringFormat, b As New SolidBrush(it.Color), f As New Font(f0.FontFamily, f0.SizeInPoints * scale / 72, f0.Style, g.PageUnit)
                            Dim px = r.X
                            If r.Width > 0 AndAlso it.Alignment = TextAlignment.Right Then px = r.Right : sf.Alignment = StringAlignment.Far
                            If r.Width > 0 AndAlso it.Alignment = TextAlignment.Center Then px = r.X + r.Width / 2 : sf.Alignment = StringAlignment.Center
                            If r.Width > 0 AndAlso r.Height > 0 Then g.SetClip(r)
                            g.DrawString(it.Text, f, b, px, r.Y, sf)
                        End Using
                        g.Restore(st)
                    Case ItemKind.Image
                        Dim st = g.Save()
                        If it.Clip.Width > 0 Then g.SetClip(New RectangleF(x + it.Clip.X * scale, y + it.Clip.Y * scale, it.Clip.Width * scale, it.Clip.Height * scale))
                        g.DrawImage(it.Image, r) : g.Restore(st)
                    Case ItemKind.Box
                        If it.Filled Then
                            Using b As New SolidBrush(it.Color) : g.FillRectangle(b, r) : End Using
                        Else
                            Using p As New Pen(it.Color, it.Weight * scale / 96) : g.DrawRectangle(p, r.X, r.Y, r.Width, r.Height) : End Using
                        End If
                    Case ItemKind.Line
                        Using p As New Pen(it.Color, it.Weight * scale / 96)
                            If it.Dash > LineStyle.Solid Then p.DashStyle = CType(it.Dash, DashStyle)
                            g.DrawLine(p, r.X, r.Y, r.Right, r.Bottom)
                        End Using
                End Select
            Next
        End Sub
    End Class

    Public Class Document
        Private _printer As PrintDocument
        Public ReadOnly Property Pages As New List(Of Page)
        Public Property Name As String
        ''' <summary>The printer settings the pages are printed with (the report sets them in ReportStart).</summary>
        Public ReadOnly Property Printer As PrintDocument
            Get
                If _printer Is Nothing Then _printer = New PrintDocument
                Return _printer
            End Get
        End Property

        ''' <summary>Prints the pages on Printer (optionally after a print dialog); False when cancelled
        ''' or empty. A missing printer raises InvalidPrinterException.</summary>
        Public Function Print(showPrintDialog As Boolean, showPrintProgressDialog As Boolean, Optional usePrintingThread As Boolean = True) As Boolean
            If Pages.Count = 0 Then Return False
            Dim pd = Printer, first = 0, last = Pages.Count - 1
            pd.PrinterSettings.MinimumPage = 1 : pd.PrinterSettings.MaximumPage = Pages.Count
            If showPrintDialog Then
                Using d As New System.Windows.Forms.PrintDialog With {.Document = pd, .AllowSomePages = True, .UseEXDialog = True}
                    If d.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Return False
                End Using
                If pd.PrinterSettings.PrintRange = PrintRange.SomePages Then
                    first = Math.Max(0, pd.PrinterSettings.FromPage - 1) : last = Math.Min(last, pd.PrinterSettings.ToPage - 1)
                End If
            End If
            If first > last Then Return False
            Dim n = first
            Dim h As PrintPageEventHandler =
                Sub(s, e)
                    e.Graphics.PageUnit = GraphicsUnit.Point
                    Pages(n).Draw(e.Graphics, 72, -e.PageSettings.HardMarginX * 0.72F, -e.PageSettings.HardMarginY * 0.72F)
                    n += 1 : e.HasMorePages = n <= last
                End Sub
            pd.PrintController = If(showPrintProgressDialog, New System.Windows.Forms.PrintControllerWithStatusDialog(New StandardPrintController), New StandardPrintController)
            If Not pd.PrinterSettings.IsValid Then Throw New InvalidPrinterException(pd.PrinterSettings)
            pd.DefaultPageSettings.Landscape = Pages(first).Width > Pages(first).Height
            AddHandler pd.PrintPage, h
            Try
                pd.Print()
            Finally
                RemoveHandler pd.PrintPage, h
            End Try
            Return True
        End Function
    End Class
End Namespace
