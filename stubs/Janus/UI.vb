' Stand-in for Janus.Windows.UI (Janus tabs, docking panels and status bar, not to be had here): a TabControl whose
' pages can be hidden without changing their indexes, panels docked by a manager, and a StatusBar.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.UI
    Public Enum VisualStyle : Standard : Office2003 : Office2007 : Office2010 : VS2005 : End Enum
    Public Enum InheritableBoolean : [Default] = -1 : [False] = 0 : [True] = 1 : End Enum
End Namespace

Namespace Janus.Windows.UI.Tab
    Public Enum TabVisualStyle : Standard : Office2003 : VS2005 : End Enum

    Public Class TabEventArgs
        Inherits EventArgs
        Public ReadOnly Property Page As UITabPage
        Public Sub New(page As UITabPage)
            Me.Page = page
        End Sub
    End Class

    ''' <summary>Tabs. TabPages, SelectedIndex and UITabPage.Index count every page, hidden ones included.</summary>
    Public Class UITab
        Inherits TabControl
        Implements ISupportInitialize
        Public Event SelectedTabChanged(sender As Object, e As TabEventArgs)
        Public Sub New()
            TabPages = New UITabPageCollection(Me)
        End Sub
        Public Shadows ReadOnly Property TabPages As UITabPageCollection
        Public Property VisualStyle As TabVisualStyle
        Public Shadows ReadOnly Property SelectedTab As UITabPage
            Get
                Return TryCast(MyBase.SelectedTab, UITabPage)
            End Get
        End Property
        Public Shadows Property SelectedIndex As Integer
            Get
                Return If(SelectedTab Is Nothing, -1, SelectedTab.Index)
            End Get
            Set(value As Integer)
                If TabPages(value).TabVisible Then MyBase.SelectedTab = TabPages(value)
            End Set
        End Property
        ''' <summary>Shows or hides a page at its place among the pages shown.</summary>
        Friend Sub ShowPage(p As UITabPage, show As Boolean)
            Dim shown = MyBase.TabPages, sel = MyBase.SelectedTab
            If Not show Then
                shown.Remove(p)
            ElseIf Not shown.Contains(p) Then
                Dim at = TabPages.All.Take(p.Index).Count(Function(x) x.TabVisible)
                shown.Insert(at, p)
                If sel IsNot Nothing Then MyBase.SelectedTab = sel
            End If
        End Sub
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent SelectedTabChanged(Me, New TabEventArgs(SelectedTab))
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UITabPageCollection
        Private ReadOnly mTab As UITab
        Friend ReadOnly All As New List(Of UITabPage)
        Friend Sub New(tab As UITab)
            mTab = tab
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UITabPage
            Get
                Return All(index)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return All.Count
            End Get
        End Property
        Public Sub Add(page As UITabPage)
            page.Owner = mTab : All.Add(page)
            If page.TabVisible Then mTab.ShowPage(page, True)
        End Sub
        Public Sub AddRange(pages As UITabPage())
            For Each p In pages : Add(p) : Next
        End Sub
    End Class

    Public Class UITabPage
        Inherits TabPage
        Private mVisible As Boolean = True
        Friend Owner As UITab
        Public Property Key As String = ""
        ''' <summary>The page's place among all pages of its tab control.</summary>
        Public ReadOnly Property Index As Integer
            Get
                Return If(Owner Is Nothing, -1, Owner.TabPages.All.IndexOf(Me))
            End Get
        End Property
        Public Property TabVisible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                If Owner IsNot Nothing Then Owner.ShowPage(Me, value)
            End Set
        End Property
    End Class
End Namespace

Namespace Janus.Windows.UI.Dock
    Public Enum PanelVisualStyle : Standard : Office2003 : Office2007 : OutlookFull : End Enum
    Public Enum PanelDockStyle : Left : Right : Top : Bottom : Fill : End Enum
    Public Enum CaptionDoubleClickAction : None : Hide : End Enum
    Public Enum TabGroupStyle : [Default] : Office2003 : End Enum

    Public Class PanelSettings
        Public Property CaptionDoubleClickAction As CaptionDoubleClickAction
        Public Property CloseButtonVisible As Boolean = True
    End Class

    Public Class TabbedMdiSettings
        Public Property VisualStyle As PanelVisualStyle
    End Class

    ''' <summary>Docks its panels in ContainerControl as the panel info (AddDockPanelInfo) says, once EndPanelInfo is called.</summary>
    Public Class UIPanelManager
        Inherits Component
        Implements ISupportInitialize
        Private ReadOnly mDock As New Dictionary(Of Guid, Tuple(Of PanelDockStyle, Size, Boolean))
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property ContainerControl As ContainerControl
        Public ReadOnly Property DefaultPanelSettings As New PanelSettings
        Public ReadOnly Property TabbedMdiSettings As New TabbedMdiSettings
        Public Property DefaultTabGroupStyle As TabGroupStyle
        Public Property SplitterSize As Integer
        Public ReadOnly Property Panels As New List(Of UIPanel)
        Public Sub BeginPanelInfo()
            mDock.Clear()
        End Sub
        Public Sub AddDockPanelInfo(id As Guid, dockStyle As PanelDockStyle, size As Size, visible As Boolean)
            mDock(id) = Tuple.Create(dockStyle, size, visible)
        End Sub
        ''' <summary>Where a panel would float; panels here stay docked.</summary>
        Public Sub AddFloatingPanelInfo(id As Guid, location As Point, size As Size, visible As Boolean)
        End Sub
        Public Sub EndPanelInfo()
            For Each p In Panels
                Dim d As Tuple(Of PanelDockStyle, Size, Boolean) = Nothing
                If Not mDock.TryGetValue(p.Id, d) Then Continue For
                p.Dock = {DockStyle.Left, DockStyle.Right, DockStyle.Top, DockStyle.Bottom, DockStyle.Fill}(d.Item1)
                p.Size = d.Item2 : p.Visible = d.Item3
                If ContainerControl IsNot Nothing AndAlso p.Parent Is Nothing Then ContainerControl.Controls.Add(p)
            Next
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A docked panel; its InnerContainer fills it.</summary>
    Public Class UIPanel
        Inherits Panel
        Implements ISupportInitialize
        Private mInner As UIPanelInnerContainer
        Public Property Id As Guid
        Public Property AllowResize As InheritableBoolean
        Public Property CaptionVisible As InheritableBoolean
        Public Property InnerContainer As UIPanelInnerContainer
            Get
                Return mInner
            End Get
            Set(value As UIPanelInnerContainer)
                If mInner IsNot Nothing Then Controls.Remove(mInner)
                mInner = value
                If value IsNot Nothing Then value.Dock = DockStyle.Fill : Controls.Add(value)
            End Set
        End Property
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIPanelInnerContainer
        Inherits Panel
    End Class
End Namespace

Namespace Janus.Windows.UI.StatusBar
    Public Class UIStatusBar
        Inherits Global.System.Windows.Forms.StatusBar
        Public Sub New()
            ShowPanels = True
        End Sub
    End Class

    Public Class UIStatusBarPanel
        Inherits StatusBarPanel
        Public Property Key As String
        Public Property BorderColor As Color
        Public Property DrawBorder As Boolean = True
        Public Property ProgressBarValue As Integer
    End Class
End Namespace
