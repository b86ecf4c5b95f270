' Stand-in for Infragistics.Win and Infragistics.Win.UltraWinToolbars (NetAdvantage, not to be had here):
' the toolbars manager builds a MenuStrip / ToolStrips from the designer's tools; written from the callers.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Infragistics.Win
    Public Enum DefaultableBoolean
        [Default] = 0
        [True] = 1
        [False] = 2
    End Enum

    Public Class FontData
        Public Property BoldAsString As String
    End Class

    Public Class Appearance
        Public Property BackColor As Color
        Public Property BackColor2 As Color
        Public Property ForeColor As Color
        Public Property Image As Object
        Public ReadOnly Property FontData As New FontData
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinToolbars
    Public Enum ToolDisplayStyle
        DefaultForToolType = 0
        ImageOnlyOnToolbars = 1
        TextOnlyAlways = 2
        ImageAndText = 3
    End Enum
    Public Enum DockedPosition
        Left = 0
        Right = 1
        Top = 2
        Bottom = 3
    End Enum
    Public Enum ToolbarStyle
        [Default] = 0
        OfficeXP = 1
        Office2003 = 2
        VisualStudio2005 = 3
        Office2007 = 4
    End Enum
    Public Enum GrabHandleStyle
        [Default] = 0
        None = 1
        [Off] = 2
        Hidden = 3
        Near = 4
    End Enum
    Public Enum RibbonToolSize
        [Default] = 0
        Normal = 1
        Large = 2
    End Enum

    Public Class AppearancesHolder
        Public Property Appearance As Infragistics.Win.Appearance
        Public Property AppearanceOnToolbar As Infragistics.Win.Appearance
    End Class

    ''' <summary>The settings a root tool shares with every instance of it; Caption, Enabled and Visible update the shown items.</summary>
    Public Class SharedProps
        ''' <summary>
        ''' Only Caption, ToolTipText, Enabled and Visible reach items that are already shown. Later
        ''' changes to the appearances, Shortcut, DisplayStyle, Width or ShowInCustomizer take
        ''' effect only on items built afterwards, whereas in Infragistics every shared setting
        ''' shows on all instances of the tool.
        ''' </summary>
        Public Property Category As String
        Public Property DisplayStyle As ToolDisplayStyle
        Public Property Shortcut As Shortcut
        Public Property ShowInCustomizer As Boolean = True
        Public Property Width As Integer
        Public ReadOnly Property AppearancesSmall As New AppearancesHolder
        Public ReadOnly Property AppearancesLarge As New AppearancesHolder
        Friend ReadOnly Items As New List(Of ToolStripItem)
        Private mCaption As String = "", mTip As String, mEnabled As Boolean = True, mVisible As Boolean = True

        Public Property Caption As String
            Get
                Return mCaption
            End Get
            Set(value As String)
                mCaption = If(value, "")
                For Each it In Items
                    If Not TypeOf it Is ToolStripControlHost Then it.Text = mCaption
                Next
            End Set
        End Property
        Public Property ToolTipText As String
            Get
                Return mTip
            End Get
            Set(value As String)
                mTip = value
                For Each it In Items : it.ToolTipText = value : Next
            End Set
        End Property
        Public Property Enabled As Boolean
            Get
                Return mEnabled
            End Get
            Set(value As Boolean)
                mEnabled = value
                For Each it In Items : it.Enabled = value : Next
            End Set
        End Property
        Public Property Visible As Boolean
            Get
                Return mVisible
            End Get
            Set(value As Boolean)
                mVisible = value
                For Each it In Items : it.Available = value : Next
            End Set
        End Property

        ' Shows these settings on a new item (toolbar button, menu item or hosted control) and keeps it for later changes.
        Friend Sub Attach(it As ToolStripItem, onBar As Boolean, st As ToolbarSettings)
            Items.Add(it)
            Dim ap = AppearancesSmall.Appearance
            If st.UseLargeImages = Infragistics.Win.DefaultableBoolean.True AndAlso AppearancesLarge.Appearance IsNot Nothing Then ap = AppearancesLarge.Appearance
            Apply(it, ap)
            If onBar Then Apply(it, AppearancesSmall.AppearanceOnToolbar)
            Dim style = If(DisplayStyle = ToolDisplayStyle.DefaultForToolType, st.ToolDisplayStyle, DisplayStyle)
            If it.Image Is Nothing OrElse style = ToolDisplayStyle.TextOnlyAlways Then
                it.DisplayStyle = ToolStripItemDisplayStyle.Text
            ElseIf style = ToolDisplayStyle.ImageOnlyOnToolbars AndAlso onBar Then
                it.DisplayStyle = ToolStripItemDisplayStyle.Image
            Else
                it.DisplayStyle = ToolStripItemDisplayStyle.ImageAndText
            End If
            If Not TypeOf it Is ToolStripControlHost Then it.Text = mCaption
            If mTip IsNot Nothing Then it.ToolTipText = mTip
            it.Enabled = mEnabled
            it.Available = mVisible
        End Sub

        Private Shared Sub Apply(it As ToolStripItem, ap As Infragistics.Win.Appearance)
            If ap Is Nothing Then Return
            If TypeOf ap.Image Is Image Then it.Image = DirectCast(ap.Image, Image)
            If Not ap.ForeColor.IsEmpty Then it.ForeColor = ap.ForeColor
            If Not ap.BackColor.IsEmpty Then it.BackColor = ap.BackColor
            If String.Equals(ap.FontData.BoldAsString, "True", StringComparison.OrdinalIgnoreCase) Then it.Font = New Font(it.Font, FontStyle.Bold)
        End Sub
    End Class

    Public Class InstanceProps
        Public Property IsFirstInGroup As Boolean
        Public Property Width As Integer
        Public Property PreferredSizeOnRibbon As RibbonToolSize
    End Class

    Public MustInherit Class ToolBase
        Friend mShared As New SharedProps
        Protected Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        ''' <summary>An instance on a toolbar or menu shares its root tool's (the manager's Tools with the same key) once the toolbars are built.</summary>
        Public ReadOnly Property SharedProps As SharedProps
            Get
                Return mShared
            End Get
        End Property
        Public ReadOnly Property InstanceProps As New InstanceProps
    End Class

    Public Class ButtonTool : Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
    End Class

    Public Class PopupMenuTool : Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public ReadOnly Property Tools As New ToolsCollection
    End Class

    Public Class ControlContainerTool : Inherits ToolBase
        Public Sub New(key As String)
            MyBase.New(key)
        End Sub
        Public Property Control As Control
    End Class

    ''' <summary>Tools in the order added; a key is looked up ignoring case.</summary>
    Public Class ToolsCollection : Inherits List(Of ToolBase)
        Default Public Overloads ReadOnly Property Item(key As String) As ToolBase
            Get
                Dim t = Find(key)
                If t Is Nothing Then Throw New KeyNotFoundException("No tool with the key '" & key & "'.")
                Return t
            End Get
        End Property
        Friend Overloads Function Find(key As String) As ToolBase
            Return Find(Function(t) String.Equals(t.Key, key, StringComparison.OrdinalIgnoreCase))
        End Function
    End Class

    Public Class ToolbarSettings
        ''' <summary>
        ''' Of these settings, only UseLargeImages and ToolDisplayStyle are read when items are
        ''' built. The docking, floating, hiding, customizing, row-filling and grab-handle settings
        ''' are kept but do nothing, whereas the Infragistics manager acts on them.
        ''' </summary>
        Public Property AllowCustomize As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockBottom As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockLeft As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockRight As Infragistics.Win.DefaultableBoolean
        Public Property AllowDockTop As Infragistics.Win.DefaultableBoolean
        Public Property AllowFloating As Infragistics.Win.DefaultableBoolean
        Public Property AllowHiding As Infragistics.Win.DefaultableBoolean
        Public Property FillEntireRow As Infragistics.Win.DefaultableBoolean
        Public Property UseLargeImages As Infragistics.Win.DefaultableBoolean
        Public Property GrabHandleStyle As GrabHandleStyle
        Public Property ToolDisplayStyle As ToolDisplayStyle
    End Class

    Public Class UltraToolbar
        Public Sub New(key As String)
            Me.Key = key
        End Sub
        Public ReadOnly Property Key As String
        Public Property Text As String
        Public Property DockedColumn As Integer
        Public Property DockedRow As Integer
        Public Property FloatingLocation As Point
        Public Property FloatingSize As Size
        Public Property IsMainMenuBar As Boolean
        Public Property ShowInToolbarList As Boolean = True
        Public ReadOnly Property Settings As New ToolbarSettings
        Public ReadOnly Property Tools As New ToolsCollection
        Public ReadOnly Property NonInheritedTools As ToolsCollection
            Get
                Return Tools
            End Get
        End Property
    End Class

    Public Class ToolClickEventArgs : Inherits EventArgs
        Public Sub New(tool As ToolBase)
            Me.Tool = tool
        End Sub
        Public ReadOnly Property Tool As ToolBase
    End Class

    ''' <summary>A dock area of the form; the Top one holds the built menu bar and toolbars.</summary>
    Public Class UltraToolbarsDockArea : Inherits Panel
        Private mPos As DockedPosition, mManager As UltraToolbarsManager
        Public Property DockedPosition As DockedPosition
            Get
                Return mPos
            End Get
            Set(value As DockedPosition)
                mPos = value
                Dock = {DockStyle.Left, DockStyle.Right, DockStyle.Top, DockStyle.Bottom}(value)
            End Set
        End Property
        Public Property ToolbarsManager As UltraToolbarsManager
            Get
                Return mManager
            End Get
            Set(value As UltraToolbarsManager)
                mManager = value
                If value IsNot Nothing AndAlso Not value.DockAreas.Contains(Me) Then value.DockAreas.Add(Me)
            End Set
        End Property
    End Class

    ''' <summary>Builds the toolbars when the form's initialisation ends (EndInit, or the form's Load) and raises ToolClick for ButtonTools.</summary>
    Public Class UltraToolbarsManager : Inherits Component : Implements ISupportInitialize, System.Configuration.IPersistComponentSettings
        Public Event ToolClick As EventHandler(Of ToolClickEventArgs)
        Public ReadOnly Property Tools As New ToolsCollection
        Public ReadOnly Property Toolbars As New List(Of UltraToolbar)
        Public ReadOnly Property ToolbarSettings As New ToolbarSettings
        Public Property AlwaysShowMenusExpanded As Infragistics.Win.DefaultableBoolean
        Public Property DesignerFlags As Integer
        Public Property DockWithinContainerBaseType As Type
        Public Property LockToolbars As Boolean
        Public Property MdiMergeable As Boolean = True
        Public Property SaveSettings As Boolean Implements System.Configuration.IPersistComponentSettings.SaveSettings
        Public Property SettingsKey As String Implements System.Configuration.IPersistComponentSettings.SettingsKey
        Public Property ShowFullMenusDelay As Integer
        ''' <summary>
        ''' Style is only stored, and the strips use the default ToolStrip renderer. In Infragistics
        ''' it selects the Office or Visual Studio look of the toolbars.
        ''' </summary>
        Public Property Style As ToolbarStyle
        Friend ReadOnly DockAreas As New List(Of UltraToolbarsDockArea)
        Private mContainer As Control, mInit As Boolean, mBuilt As Boolean
        Private ReadOnly mHosted As New List(Of Control)

        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property DockWithinContainer As Control
            Get
                Return mContainer
            End Get
            Set(value As Control)
                mContainer = value
                If TypeOf value Is Form Then AddHandler DirectCast(value, Form).Load, Sub() Build()
                If Not mInit Then Build()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            mInit = True
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
            mInit = False
            Build()
        End Sub

        ' The saved toolbar layout (SaveSettings/SettingsKey) is not kept: the designer's layout is always shown.
        Public Sub LoadComponentSettings() Implements System.Configuration.IPersistComponentSettings.LoadComponentSettings
        End Sub
        Public Sub SaveComponentSettings() Implements System.Configuration.IPersistComponentSettings.SaveComponentSettings
        End Sub
        Public Sub ResetComponentSettings() Implements System.Configuration.IPersistComponentSettings.ResetComponentSettings
        End Sub

        Private Sub Build()
            ' The strips are built once. Tools or toolbars added to these collections afterwards
            ' never appear, whereas the Infragistics manager shows such changes at once.
            If mBuilt OrElse mInit OrElse mContainer Is Nothing OrElse Toolbars.Count = 0 Then Return
            mBuilt = True
            ' Every toolbar goes into the Top dock area, or into the container itself when there
            ' is none, so the Left, Right and Bottom areas stay empty. Infragistics instead docks
            ' each toolbar at its own docked position.
            Dim area = DockAreas.Find(Function(a) a.DockedPosition = DockedPosition.Top)
            Dim host As Control = If(area, mContainer)
            Dim strips As New List(Of ToolStrip)
            For Each tb In Toolbars.OrderBy(Function(t) t.DockedRow).ThenBy(Function(t) t.DockedColumn)
                Dim ts As ToolStrip = If(tb.IsMainMenuBar, New MenuStrip(), New ToolStrip())
                ' Grips are hidden, so unlike Infragistics toolbars these strips cannot be
                ' dragged, redocked or floated. DockedRow and DockedColumn only set the order, and
                ' FloatingLocation and FloatingSize go unused.
                ts.Name = tb.Key : ts.Text = tb.Text : ts.Dock = DockStyle.Top : ts.GripStyle = ToolStripGripStyle.Hidden
                AddItems(ts.Items, tb.Tools, Not tb.IsMainMenuBar, tb.Settings, 0)
                strips.Add(ts)
            Next
            ' Controls docked at the top stack upwards from the last one added, so add the last row first.
            For i = strips.Count - 1 To 0 Step -1
                host.Controls.Add(strips(i))
                If area IsNot Nothing Then AddHandler strips(i).SizeChanged, Sub() area.Height = strips.Sum(Function(s) s.Height)
            Next
            If area IsNot Nothing Then area.Height = strips.Sum(Function(s) s.Height)
        End Sub

        Private Sub AddItems(items As ToolStripItemCollection, tools As ToolsCollection, onBar As Boolean, st As ToolbarSettings, depth As Integer)
            For Each t In tools
                Dim it = MakeItem(t, onBar, st, depth)
                If it Is Nothing Then Continue For
                If t.InstanceProps.IsFirstInGroup AndAlso items.Count > 0 Then items.Add(New ToolStripSeparator())
                items.Add(it)
            Next
        End Sub

        ' One shown item for a tool instance; the instance takes the shared settings of its root tool (same key).
        Private Function MakeItem(t As ToolBase, onBar As Boolean, st As ToolbarSettings, depth As Integer) As ToolStripItem
            Dim root = If(Tools.Find(t.Key), t)
            t.mShared = root.mShared
            Dim it As ToolStripItem
            If TypeOf t Is ControlContainerTool Then
                Dim c = If(DirectCast(t, ControlContainerTool).Control, TryCast(root, ControlContainerTool)?.Control)
                If c Is Nothing OrElse mHosted.Contains(c) Then Return Nothing
                mHosted.Add(c)
                Dim w = If(t.InstanceProps.Width > 0, t.InstanceProps.Width, t.SharedProps.Width)
                If w > 0 Then c.Width = w
                it = New ToolStripControlHost(c)
            ElseIf TypeOf t Is PopupMenuTool Then
                Dim dd As ToolStripDropDownItem = If(onBar, New ToolStripDropDownButton(), CType(New ToolStripMenuItem(), ToolStripDropDownItem))
                Dim subTools = If(TryCast(root, PopupMenuTool), DirectCast(t, PopupMenuTool)).Tools
                If subTools.Count = 0 Then subTools = DirectCast(t, PopupMenuTool).Tools
                If depth < 8 Then AddItems(dd.DropDownItems, subTools, False, st, depth + 1)
                it = dd
            Else
                If onBar Then
                    it = New ToolStripButton()
                Else
                    Dim mi As New ToolStripMenuItem()
                    If t.SharedProps.Shortcut <> Shortcut.None Then mi.ShortcutKeys = CType(t.SharedProps.Shortcut, Keys)
                    it = mi
                End If
                AddHandler it.Click, Sub() RaiseEvent ToolClick(Me, New ToolClickEventArgs(t))
            End If
            it.Name = t.Key
            t.SharedProps.Attach(it, onBar, st)
            Return it
        End Function
    End Class
End Namespace
