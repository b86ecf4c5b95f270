<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Saldo
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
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
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Kunde")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Kunde")
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Saldo))
        Me.cboKunde = New Janus.Windows.EditControls.UIComboBox
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.cmdClose = New Janus.Windows.EditControls.UIButton
        Me.cmdPrint = New Janus.Windows.EditControls.UIButton
        Me.cmdHent = New Janus.Windows.EditControls.UIButton
        Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Saldo_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Saldo_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Saldo_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.sGrid = New Janus.Windows.GridEX.GridEX
        Me.sGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboKunde
        '
        Me.cboKunde.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboKunde.Location = New System.Drawing.Point(72, 89)
        Me.cboKunde.Name = "cboKunde"
        Me.cboKunde.Size = New System.Drawing.Size(148, 20)
        Me.cboKunde.TabIndex = 34
        Me.cboKunde.Text = "UiComboBox1"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlLight
        Me.UiGroupBox1.Controls.Add(Me.cmdClose)
        Me.UiGroupBox1.Controls.Add(Me.cmdPrint)
        Me.UiGroupBox1.Controls.Add(Me.cmdHent)
        Me.UiGroupBox1.Controls.Add(Me.cboTil)
        Me.UiGroupBox1.Controls.Add(Me.cboFra)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 423)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(809, 67)
        Me.UiGroupBox1.TabIndex = 29
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.OutlookFull
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(722, 37)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.Visible = False
        Me.cmdClose.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(247, 37)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 7
        Me.cmdPrint.Text = "&Skriv ut"
        Me.cmdPrint.Visible = False
        Me.cmdPrint.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'cmdHent
        '
        Me.cmdHent.Location = New System.Drawing.Point(166, 37)
        Me.cmdHent.Name = "cmdHent"
        Me.cmdHent.Size = New System.Drawing.Size(75, 23)
        Me.cmdHent.TabIndex = 6
        Me.cmdHent.Text = "&Hent"
        Me.cmdHent.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
        '
        'cboTil
        '
        Me.cboTil.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboTil.DropDownCalendar.Name = ""
        Me.cboTil.Location = New System.Drawing.Point(48, 40)
        Me.cboTil.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboTil.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboTil.Name = "cboTil"
        Me.cboTil.Size = New System.Drawing.Size(106, 20)
        Me.cboTil.TabIndex = 3
        Me.cboTil.Value = New Date(2007, 3, 25, 0, 0, 0, 0)
        '
        'cboFra
        '
        Me.cboFra.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboFra.DropDownCalendar.Name = ""
        Me.cboFra.Location = New System.Drawing.Point(48, 14)
        Me.cboFra.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboFra.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboFra.Name = "cboFra"
        Me.cboFra.Size = New System.Drawing.Size(106, 20)
        Me.cboFra.TabIndex = 1
        Me.cboFra.Value = New Date(2007, 3, 25, 0, 0, 0, 0)
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(6, 14)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(33, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fra"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(33, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Til"
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.True
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 500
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
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Toolbar"
        ControlContainerTool1.Control = Me.cboKunde
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, ButtonTool1, ButtonTool2})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool3.SharedProps.Caption = "Lukk"
        ButtonTool3.SharedProps.Category = "Menu"
        ButtonTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool4.SharedProps.Caption = "Skriv ut"
        ButtonTool4.SharedProps.Category = "Menu"
        ButtonTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ControlContainerTool2.Control = Me.cboKunde
        ControlContainerTool2.SharedProps.Caption = "Kunde"
        ControlContainerTool2.SharedProps.Category = "Menu"
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ControlContainerTool2})
        '
        '_frm_Saldo_Toolbars_Dock_Area_Left
        '
        Me._frm_Saldo_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Saldo_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Saldo_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Saldo_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Saldo_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 51)
        Me._frm_Saldo_Toolbars_Dock_Area_Left.Name = "_frm_Saldo_Toolbars_Dock_Area_Left"
        Me._frm_Saldo_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 439)
        Me._frm_Saldo_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_Saldo_Toolbars_Dock_Area_Right
        '
        Me._frm_Saldo_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Saldo_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Saldo_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Saldo_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Saldo_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(809, 51)
        Me._frm_Saldo_Toolbars_Dock_Area_Right.Name = "_frm_Saldo_Toolbars_Dock_Area_Right"
        Me._frm_Saldo_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 439)
        Me._frm_Saldo_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_Saldo_Toolbars_Dock_Area_Top
        '
        Me._frm_Saldo_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Saldo_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Saldo_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Saldo_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Saldo_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Saldo_Toolbars_Dock_Area_Top.Name = "_frm_Saldo_Toolbars_Dock_Area_Top"
        Me._frm_Saldo_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(809, 51)
        Me._frm_Saldo_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_Saldo_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 490)
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.Name = "_frm_Saldo_Toolbars_Dock_Area_Bottom"
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(809, 0)
        Me._frm_Saldo_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'sGrid
        '
        Me.sGrid.AllowCardSizing = False
        Me.sGrid.AllowColumnDrag = False
        Me.sGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEXLayout1.LayoutString = resources.GetString("sGrid_DesignTimeLayout.LayoutString")
        Me.sGrid.DesignTimeLayout = GridEXLayout1
        Me.sGrid.GroupByBoxVisible = False
        Me.sGrid.Location = New System.Drawing.Point(247, 41)
        Me.sGrid.Name = "sGrid"
        Me.sGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.sGrid.Size = New System.Drawing.Size(550, 376)
        Me.sGrid.TabIndex = 35
        Me.sGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'sGridPrint
        '
        Me.sGridPrint.GridEX = Me.sGrid
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'frm_Saldo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(809, 490)
        Me.Controls.Add(Me.sGrid)
        Me.Controls.Add(Me.cboKunde)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me._frm_Saldo_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Saldo_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Saldo_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Saldo_Toolbars_Dock_Area_Bottom)
        Me.Name = "frm_Saldo"
        Me.Text = "Saldo"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdPrint As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdHent As Janus.Windows.EditControls.UIButton
    Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents cboKunde As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents _frm_Saldo_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Saldo_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Saldo_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Saldo_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents sGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents sGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
