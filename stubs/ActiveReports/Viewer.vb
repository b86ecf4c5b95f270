' Stand-in for DataDynamics ActiveReports for .NET (not to be had here): the Viewer control, showing
' a Document's pages one under the other, with a toolbar to print and zoom.
Imports System.Drawing
Imports System.Windows.Forms

Namespace DataDynamics.ActiveReports.Viewer
    Public Enum DisplayUnits : Metric : English : End Enum
    Public Enum ViewType : Normal : Continuous : MultiPage : End Enum

    Public Class ViewerSettings
        Public Property CurrentPage As Integer
        Public Property DisplayUnits As DisplayUnits
        Public Property MultiplePageCols As Integer
        Public Property MultiplePageRows As Integer
        Public Property ViewType As ViewType
        Public Property Zoom As Single = 1
    End Class

    Public Class TableOfContentsSettings
        Public Property Text As String
        Public Property Width As Integer
    End Class

    Public Class Viewer
        Inherits UserControl
        Private Const Gap = 0.2F
        Private _doc As Document.Document
        Private ReadOnly _view As New PagePanel With {.Dock = DockStyle.Fill, .AutoScroll = True, .BackColor = SystemColors.AppWorkspace}
        Public ReadOnly Property Toolbar As New ToolStrip
        Public ReadOnly Property ReportViewer As New ViewerSettings
        Public ReadOnly Property TableOfContents As New TableOfContentsSettings

        Private Class PagePanel
            Inherits Panel
            Public Sub New()
                DoubleBuffered = True
            End Sub
        End Class

        Public Sub New()
            Toolbar.Items.Add("Skriv ut", Nothing, Sub() If _doc IsNot Nothing Then _doc.Print(True, True))
            Toolbar.Items.Add("Zoom inn", Nothing, Sub() SetZoom(ReportViewer.Zoom * 1.25F))
            Toolbar.Items.Add("Zoom ut", Nothing, Sub() SetZoom(ReportViewer.Zoom / 1.25F))
            Controls.Add(_view) : Controls.Add(Toolbar)
            AddHandler _view.Paint, AddressOf PaintPages
        End Sub

        ''' <summary>The document shown.</summary>
        Public Property Document As Document.Document
            Get
                Return _doc
            End Get
            Set(v As Document.Document)
                _doc = v : SetZoom(ReportViewer.Zoom)
            End Set
        End Property

        Private Sub SetZoom(z As Single)
            ReportViewer.Zoom = Math.Max(0.1F, Math.Min(8, z))
            Dim w = 0F, h = Gap
            If _doc IsNot Nothing Then
                For Each p In _doc.Pages : w = Math.Max(w, p.Width) : h += p.Height + Gap : Next
            End If
            Using g = _view.CreateGraphics()
                _view.AutoScrollMinSize = New Size(CInt((w + 2 * Gap) * g.DpiX * ReportViewer.Zoom), CInt(h * g.DpiY * ReportViewer.Zoom))
            End Using
            _view.Invalidate()
        End Sub

        ''' <summary>
        ''' This stub ignores ViewType, MultiplePageCols, MultiplePageRows and CurrentPage, and
        ''' always draws every page one under the other, unlike the ActiveReports viewer, which lays
        ''' pages out by ViewType.
        ''' </summary>
        Private Sub PaintPages(sender As Object, e As PaintEventArgs)
            If _doc Is Nothing Then Return
            Dim g = e.Graphics, sc = g.DpiX * ReportViewer.Zoom, y = Gap
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias : g.PageUnit = GraphicsUnit.Pixel
            For Each p In _doc.Pages
                Dim x0 = _view.AutoScrollPosition.X + Gap * sc, y0 = _view.AutoScrollPosition.Y + y * sc
                g.FillRectangle(Brushes.White, x0, y0, p.Width * sc, p.Height * sc)
                p.Draw(g, sc, x0, y0)
                y += p.Height + Gap
            Next
        End Sub
    End Class
End Namespace
