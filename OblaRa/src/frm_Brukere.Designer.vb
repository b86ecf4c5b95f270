<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Brukere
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
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny bruker")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre bruker")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett bruker")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett bruker")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny bruker")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre bruker")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim GridEX_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Brukere))
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Brukere_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Brukere_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Brukere_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.bGrid = New Janus.Windows.GridEX.GridEX
        Me.txtID = New System.Windows.Forms.TextBox
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.bGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 500
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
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
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Hidden]
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool6, ButtonTool7, ButtonTool10, ButtonTool11})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool2.SharedProps.Caption = "Slett bruker"
        ButtonTool2.SharedProps.Category = "Menu"
        ButtonTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool3.SharedProps.Caption = "Ny bruker"
        ButtonTool3.SharedProps.Category = "Menu"
        ButtonTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool4.SharedProps.Caption = "Endre bruker"
        ButtonTool4.SharedProps.Category = "Menu"
        ButtonTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool13.SharedProps.Caption = "Lukk"
        ButtonTool13.SharedProps.Category = "Menu"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool8.SharedProps.Caption = "Skriv ut"
        ButtonTool8.SharedProps.Category = "Menu"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool8.SharedProps.Visible = False
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool13, ButtonTool8})
        '
        '_frm_Brukere_Toolbars_Dock_Area_Left
        '
        Me._frm_Brukere_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Brukere_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Brukere_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Brukere_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Brukere_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Brukere_Toolbars_Dock_Area_Left.Name = "_frm_Brukere_Toolbars_Dock_Area_Left"
        Me._frm_Brukere_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 242)
        Me._frm_Brukere_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_Brukere_Toolbars_Dock_Area_Right
        '
        Me._frm_Brukere_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Brukere_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Brukere_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Brukere_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Brukere_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(708, 24)
        Me._frm_Brukere_Toolbars_Dock_Area_Right.Name = "_frm_Brukere_Toolbars_Dock_Area_Right"
        Me._frm_Brukere_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 242)
        Me._frm_Brukere_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_Brukere_Toolbars_Dock_Area_Top
        '
        Me._frm_Brukere_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Brukere_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Brukere_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Brukere_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Brukere_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Brukere_Toolbars_Dock_Area_Top.Name = "_frm_Brukere_Toolbars_Dock_Area_Top"
        Me._frm_Brukere_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(708, 24)
        Me._frm_Brukere_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_Brukere_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 266)
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.Name = "_frm_Brukere_Toolbars_Dock_Area_Bottom"
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(708, 0)
        Me._frm_Brukere_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'bGrid
        '
        Me.bGrid.AllowCardSizing = False
        Me.bGrid.AllowColumnDrag = False
        Me.bGrid.ColumnAutoResize = True
        GridEX_DesignTimeLayout.LayoutString = resources.GetString("bGrid_DesignTimeLayout.LayoutString")
        Me.bGrid.DesignTimeLayout = GridEX_DesignTimeLayout
        Me.bGrid.GroupByBoxVisible = False
        Me.bGrid.Location = New System.Drawing.Point(12, 30)
        Me.bGrid.Name = "bGrid"
        Me.bGrid.Size = New System.Drawing.Size(625, 149)
        Me.bGrid.TabIndex = 4
        Me.bGrid.UpdateOnLeave = False
        Me.bGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.VS2005
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(96, 210)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(100, 20)
        Me.txtID.TabIndex = 9
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'frm_Brukere
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(708, 266)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.bGrid)
        Me.Controls.Add(Me._frm_Brukere_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Brukere_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Brukere_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Brukere_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Brukere"
        Me.Text = "Brukere"
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_Brukere_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Brukere_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Brukere_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Brukere_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents bGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents txtID As System.Windows.Forms.TextBox
End Class
