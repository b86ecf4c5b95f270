Partial Class frm_NotaOversikt
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_NotaOversikt_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_NotaOversikt_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_NotaOversikt_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents txtStatusID As System.Windows.Forms.TextBox
    Friend WithEvents oGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents oGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents cboKunde As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cboStatus As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents _frm_NotaOversikt_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Status")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("VelgKunde")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett Nota")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vis Nota")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Krediter Nota")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Oppdater")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print grid")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett Nota")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Krediter Nota")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Vis Nota")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Oppdater")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Status")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny kredittnota")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturakopi")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print grid")
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ControlContainerTool4 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("VelgKunde")
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NotaOversikt))
        Me.cboStatus = New Janus.Windows.EditControls.UIComboBox
        Me.cboKunde = New Janus.Windows.EditControls.UIComboBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.Tbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.txtStatusID = New System.Windows.Forms.TextBox
        Me.oGrid = New Janus.Windows.GridEX.GridEX
        Me.oGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.oGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboStatus
        '
        Me.cboStatus.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboStatus.Location = New System.Drawing.Point(169, 381)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(115, 20)
        Me.cboStatus.TabIndex = 46
        Me.cboStatus.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cboKunde
        '
        Me.cboKunde.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboKunde.Location = New System.Drawing.Point(169, 355)
        Me.cboKunde.Name = "cboKunde"
        Me.cboKunde.Size = New System.Drawing.Size(115, 20)
        Me.cboKunde.TabIndex = 45
        Me.cboKunde.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(36, 378)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(56, 20)
        Me.txtID.TabIndex = 6
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'Tbar
        '
        Me.Tbar.DesignerFlags = 1
        Me.Tbar.DockWithinContainer = Me
        Me.Tbar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Tbar.MdiMergeable = False
        Me.Tbar.ShowFullMenusDelay = 500
        Me.Tbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(348, 337)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(328, 24)
        ControlContainerTool1.Control = Me.cboStatus
        ControlContainerTool1.InstanceProps.Width = 117
        ControlContainerTool2.Control = Me.cboKunde
        ControlContainerTool2.InstanceProps.Width = 117
        ButtonTool5.InstanceProps.IsFirstInGroup = True
        ButtonTool6.InstanceProps.IsFirstInGroup = True
        ButtonTool2.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, ControlContainerTool2, ButtonTool1, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool2})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Near
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Toolbar"
        Me.Tbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Tbar.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool8.SharedProps.Caption = "Slett Ordre"
        ButtonTool8.SharedProps.Category = "Menu"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool9.SharedProps.Caption = "Krediter Ordre"
        ButtonTool9.SharedProps.Category = "Menu"
        ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool10.SharedProps.Caption = "Vis Ordre"
        ButtonTool10.SharedProps.Category = "Menu"
        ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool3.SharedProps.Caption = "Lukk"
        ButtonTool3.SharedProps.Category = "Menu"
        ButtonTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        ButtonTool11.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool11.SharedProps.Caption = "Oppdater"
        ButtonTool11.SharedProps.Category = "Menu"
        ButtonTool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ControlContainerTool3.Control = Me.cboStatus
        ControlContainerTool3.SharedProps.Caption = "Status"
        ControlContainerTool3.SharedProps.Category = "Menu"
        ControlContainerTool3.SharedProps.Width = 117
        ButtonTool12.SharedProps.Caption = "Ny kredittnota"
        ButtonTool12.SharedProps.Category = "Menu"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool13.SharedProps.Caption = "Fakturakopi"
        ButtonTool13.SharedProps.Category = "Menu"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        ButtonTool14.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool14.SharedProps.Caption = "Skriv ut"
        ButtonTool14.SharedProps.Category = "Menu"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ControlContainerTool4.Control = Me.cboKunde
        ControlContainerTool4.SharedProps.Caption = "VelgKunde"
        ControlContainerTool4.SharedProps.Category = "Menu"
        ControlContainerTool4.SharedProps.Width = 117
        Me.Tbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool3, ButtonTool11, ControlContainerTool3, ButtonTool12, ButtonTool13, ButtonTool14, ControlContainerTool4})
        '
        '_frm_NotaOversikt_Toolbars_Dock_Area_Left
        '
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.Name = "_frm_NotaOversikt_Toolbars_Dock_Area_Left"
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 430)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Tbar
        '
        '_frm_NotaOversikt_Toolbars_Dock_Area_Right
        '
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(919, 26)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.Name = "_frm_NotaOversikt_Toolbars_Dock_Area_Right"
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 430)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Tbar
        '
        '_frm_NotaOversikt_Toolbars_Dock_Area_Top
        '
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.Name = "_frm_NotaOversikt_Toolbars_Dock_Area_Top"
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(919, 26)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tbar
        '
        '_frm_NotaOversikt_Toolbars_Dock_Area_Bottom
        '
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 456)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.Name = "_frm_NotaOversikt_Toolbars_Dock_Area_Bottom"
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(919, 0)
        Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Tbar
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 250
        '
        'txtStatusID
        '
        Me.txtStatusID.Location = New System.Drawing.Point(36, 404)
        Me.txtStatusID.Name = "txtStatusID"
        Me.txtStatusID.Size = New System.Drawing.Size(56, 20)
        Me.txtStatusID.TabIndex = 21
        Me.txtStatusID.Text = "0"
        Me.txtStatusID.Visible = False
        '
        'oGrid
        '
        Me.oGrid.AllowCardSizing = False
        Me.oGrid.AllowColumnDrag = False
        Me.oGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.oGrid.ColumnAutoResize = True
        GridEXLayout1.LayoutString = resources.GetString("oGrid_DesignTimeLayout.LayoutString")
        Me.oGrid.DesignTimeLayout = GridEXLayout1
        Me.oGrid.DynamicFiltering = True
        Me.oGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.oGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.oGrid.GroupByBoxVisible = False
        Me.oGrid.Location = New System.Drawing.Point(0, 94)
        Me.oGrid.Name = "oGrid"
        Me.oGrid.Size = New System.Drawing.Size(910, 147)
        Me.oGrid.TabIndex = 40
        Me.oGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.oGrid.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.oGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'oGridPrint
        '
        Me.oGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
        Me.oGridPrint.GridEX = Me.oGrid
        '
        'frm_NotaOversikt
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(919, 456)
        Me.Controls.Add(Me.cboStatus)
        Me.Controls.Add(Me.cboKunde)
        Me.Controls.Add(Me.oGrid)
        Me.Controls.Add(Me.txtStatusID)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me._frm_NotaOversikt_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_NotaOversikt_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_NotaOversikt_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_NotaOversikt_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frm_NotaOversikt"
        Me.ShowInTaskbar = False
        Me.Tag = "Notaoversikt"
        Me.Text = "Ordreoversikt"
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.oGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
