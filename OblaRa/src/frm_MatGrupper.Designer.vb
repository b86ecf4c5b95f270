<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatGrupper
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Main")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim Grid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatGrupper))
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.frm_MatGrupper_Fill_Panel = New System.Windows.Forms.Panel
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Grid = New Janus.Windows.GridEX.GridEX
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_MatGrupper_Fill_Panel.SuspendLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBar
        '
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.LockToolbars = True
        Me.TBar.MdiMergeable = False
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Main"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool5.SharedProps.Caption = "Lukk"
        ButtonTool5.SharedProps.Category = "Menu"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool6.SharedProps.Caption = "Ny"
        ButtonTool6.SharedProps.Category = "Menu"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool7.SharedProps.Caption = "Endre"
        ButtonTool7.SharedProps.Category = "Menu"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool8.SharedProps.Caption = "Slett"
        ButtonTool8.SharedProps.Category = "Menu"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        'frm_MatGrupper_Fill_Panel
        '
        Me.frm_MatGrupper_Fill_Panel.Controls.Add(Me.txtID)
        Me.frm_MatGrupper_Fill_Panel.Controls.Add(Me.Grid)
        Me.frm_MatGrupper_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_MatGrupper_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_MatGrupper_Fill_Panel.Location = New System.Drawing.Point(0, 51)
        Me.frm_MatGrupper_Fill_Panel.Name = "frm_MatGrupper_Fill_Panel"
        Me.frm_MatGrupper_Fill_Panel.Size = New System.Drawing.Size(809, 395)
        Me.frm_MatGrupper_Fill_Panel.TabIndex = 0
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(342, 159)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(36, 20)
        Me.txtID.TabIndex = 4
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'Grid
        '
        Me.Grid.AllowCardSizing = False
        Me.Grid.AllowColumnDrag = False
        Me.Grid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Grid_DesignTimeLayout.LayoutString = resources.GetString("Grid_DesignTimeLayout.LayoutString")
        Me.Grid.DesignTimeLayout = Grid_DesignTimeLayout
        Me.Grid.GroupByBoxVisible = False
        Me.Grid.Location = New System.Drawing.Point(0, 0)
        Me.Grid.Name = "Grid"
        Me.Grid.Size = New System.Drawing.Size(227, 376)
        Me.Grid.TabIndex = 3
        Me.Grid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        '_frm_MatGrupper_Toolbars_Dock_Area_Left
        '
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 51)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.Name = "_frm_MatGrupper_Toolbars_Dock_Area_Left"
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 395)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_MatGrupper_Toolbars_Dock_Area_Right
        '
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(809, 51)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.Name = "_frm_MatGrupper_Toolbars_Dock_Area_Right"
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 395)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_MatGrupper_Toolbars_Dock_Area_Top
        '
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.Name = "_frm_MatGrupper_Toolbars_Dock_Area_Top"
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(809, 51)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_MatGrupper_Toolbars_Dock_Area_Bottom
        '
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 446)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.Name = "_frm_MatGrupper_Toolbars_Dock_Area_Bottom"
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(809, 0)
        Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'frm_MatGrupper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 446)
        Me.Controls.Add(Me.frm_MatGrupper_Fill_Panel)
        Me.Controls.Add(Me._frm_MatGrupper_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_MatGrupper_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_MatGrupper_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_MatGrupper_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_MatGrupper"
        Me.Tag = "Materialgrupper"
        Me.Text = "Materialgrupper"
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_MatGrupper_Fill_Panel.ResumeLayout(False)
        Me.frm_MatGrupper_Fill_Panel.PerformLayout()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frm_MatGrupper_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_MatGrupper_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_MatGrupper_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_MatGrupper_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_MatGrupper_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Grid As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtID As System.Windows.Forms.TextBox
End Class
