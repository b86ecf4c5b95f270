<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pasienter
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Toolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Me.Tbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Pasienter_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.kGrid = New Janus.Windows.GridEX.GridEX
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Tbar
        '
        Me.Tbar.DesignerFlags = 1
        Me.Tbar.DockWithinContainer = Me
        Me.Tbar.MdiMergeable = False
        Me.Tbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar1.DockedColumn = 0
        Toolbar1.DockedRow = 0
        Tool3.InstanceProps.IsFirstInGroup = True
        Toolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool1, Tool2, Tool3})
        Toolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Toolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Toolbar1.ShowInToolbarList = False
        Toolbar1.Text = "Toolbar"
        Me.Tbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar1})
        Tool4.SharedProps.Caption = "Ny pasient"
        Tool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool5.SharedProps.Caption = "Endre pasient"
        Tool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool6.SharedProps.Caption = "Lukk"
        Tool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Tbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool4, Tool5, Tool6})
        '
        '_frm_Pasienter_Toolbars_Dock_Area_Top
        '
        Me._frm_Pasienter_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Pasienter_Toolbars_Dock_Area_Top.Name = "_frm_Pasienter_Toolbars_Dock_Area_Top"
        Me._frm_Pasienter_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(664, 26)
        Me._frm_Pasienter_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tbar
        '
        'kGrid
        '
        Me.kGrid.AllowColumnDrag = False
        Me.kGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.kGrid.ColumnAutoResize = True
        Me.kGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.kGrid.GroupByBoxVisible = False
        Me.kGrid.Name = "kGrid"
        Me.kGrid.TabIndex = 0
        Me.kGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'frm_Pasienter
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 475)
        Me.Controls.Add(Me.kGrid)
        Me.Controls.Add(Me._frm_Pasienter_Toolbars_Dock_Area_Top)
        Me.Name = "frm_Pasienter"
        Me.Tag = "Pasienter"
        Me.Text = "Pasienter"
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_Pasienter_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents kGrid As Janus.Windows.GridEX.GridEX
End Class
