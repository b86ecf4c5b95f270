<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Innbetaling
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Public WithEvents cmdInkasso As System.Windows.Forms.Button
    Public WithEvents cmdPurr As System.Windows.Forms.Button
    Public WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents cmdFullBet As System.Windows.Forms.Button
    Public WithEvents cmdDelBet As System.Windows.Forms.Button
    Public WithEvents cmdTap As System.Windows.Forms.Button
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cboPas As System.Windows.Forms.ComboBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim Tbar_Toolbar_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
		Dim cboStatus_Tool As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("cboStatus")
		Dim OCR_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OCR")
		Dim Endreforfall_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre forfall")
		Dim AkontoBetaling_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Akontobetaling")
		Dim FullBetaling_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Full betaling")
		Dim Delbetaling_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delbetaling")
		Dim Tap_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tap")
		Dim Purring_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Purring")
		Dim Inkassovarsel_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Inkassovarsel")
		Dim Skriv_ut_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
		Dim Lukk_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
		Dim OCR_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("OCR")
		Dim FullBetaling_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Full betaling")
		Dim Delbetaling_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Delbetaling")
		Dim Tap_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tap")
		Dim Purring_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Purring")
		Dim Inkassovarsel_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Inkassovarsel")
		Dim Lukk_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
		Dim cboStatus_Tool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("cboStatus")
		Dim Skriv_ut_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
		Dim Endreforfall_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre forfall")
		Dim AkontoBetaling_Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Akontobetaling")
		Dim iGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Innbetaling))
		Me.cboPas = New System.Windows.Forms.ComboBox
		Me.cmdInkasso = New System.Windows.Forms.Button
		Me.cmdPurr = New System.Windows.Forms.Button
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.cmdFullBet = New System.Windows.Forms.Button
		Me.cmdDelBet = New System.Windows.Forms.Button
		Me.cmdTap = New System.Windows.Forms.Button
		Me.txtID = New System.Windows.Forms.TextBox
		Me.cmdClose = New System.Windows.Forms.Button
		Me.cmdOCR = New System.Windows.Forms.Button
		Me.ToolTip_ocr = New System.Windows.Forms.ToolTip(Me.components)
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
		Me.Tbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
		Me.iGrid = New Janus.Windows.GridEX.GridEX
		Me.iGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
		Me.Button1 = New System.Windows.Forms.Button
		Me.txtKID = New System.Windows.Forms.TextBox
		Me.txtHon = New System.Windows.Forms.TextBox
		Me.txtRestBel = New System.Windows.Forms.TextBox
		CType(Me.Tbar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.iGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cboPas
		'
		Me.cboPas.BackColor = System.Drawing.SystemColors.Window
		Me.cboPas.Cursor = System.Windows.Forms.Cursors.Default
		Me.cboPas.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboPas.ForeColor = System.Drawing.SystemColors.WindowText
		Me.cboPas.Location = New System.Drawing.Point(484, 325)
		Me.cboPas.Name = "cboPas"
		Me.cboPas.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cboPas.Size = New System.Drawing.Size(129, 21)
		Me.cboPas.TabIndex = 0
		'
		'cmdInkasso
		'
		Me.cmdInkasso.BackColor = System.Drawing.SystemColors.Control
		Me.cmdInkasso.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdInkasso.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdInkasso.Location = New System.Drawing.Point(28, 389)
		Me.cmdInkasso.Name = "cmdInkasso"
		Me.cmdInkasso.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdInkasso.Size = New System.Drawing.Size(81, 25)
		Me.cmdInkasso.TabIndex = 8
		Me.cmdInkasso.Text = "&Inkassovarsel"
		Me.cmdInkasso.UseVisualStyleBackColor = False
		Me.cmdInkasso.Visible = False
		'
		'cmdPurr
		'
		Me.cmdPurr.BackColor = System.Drawing.SystemColors.Control
		Me.cmdPurr.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdPurr.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdPurr.Location = New System.Drawing.Point(28, 364)
		Me.cmdPurr.Name = "cmdPurr"
		Me.cmdPurr.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdPurr.Size = New System.Drawing.Size(81, 25)
		Me.cmdPurr.TabIndex = 7
		Me.cmdPurr.Text = "&Purring"
		Me.cmdPurr.UseVisualStyleBackColor = False
		Me.cmdPurr.Visible = False
		'
		'Timer1
		'
		Me.Timer1.Enabled = True
		Me.Timer1.Interval = 500
		'
		'cmdFullBet
		'
		Me.cmdFullBet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdFullBet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdFullBet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdFullBet.Location = New System.Drawing.Point(340, 364)
		Me.cmdFullBet.Name = "cmdFullBet"
		Me.cmdFullBet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdFullBet.Size = New System.Drawing.Size(65, 25)
		Me.cmdFullBet.TabIndex = 5
		Me.cmdFullBet.Text = "&Full bet."
		Me.cmdFullBet.UseVisualStyleBackColor = False
		Me.cmdFullBet.Visible = False
		'
		'cmdDelBet
		'
		Me.cmdDelBet.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelBet.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelBet.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelBet.Location = New System.Drawing.Point(412, 364)
		Me.cmdDelBet.Name = "cmdDelBet"
		Me.cmdDelBet.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelBet.Size = New System.Drawing.Size(65, 25)
		Me.cmdDelBet.TabIndex = 4
		Me.cmdDelBet.Text = "&Delbet."
		Me.cmdDelBet.UseVisualStyleBackColor = False
		Me.cmdDelBet.Visible = False
		'
		'cmdTap
		'
		Me.cmdTap.BackColor = System.Drawing.SystemColors.Control
		Me.cmdTap.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdTap.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdTap.Location = New System.Drawing.Point(484, 364)
		Me.cmdTap.Name = "cmdTap"
		Me.cmdTap.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdTap.Size = New System.Drawing.Size(65, 25)
		Me.cmdTap.TabIndex = 3
		Me.cmdTap.Text = "&Tap"
		Me.cmdTap.UseVisualStyleBackColor = False
		Me.cmdTap.Visible = False
		'
		'txtID
		'
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.Location = New System.Drawing.Point(146, 326)
		Me.txtID.MaxLength = 0
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(65, 20)
		Me.txtID.TabIndex = 2
		Me.txtID.Text = "0"
		Me.txtID.Visible = False
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(556, 364)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 1
		Me.cmdClose.Text = "&Lukk"
		Me.cmdClose.UseVisualStyleBackColor = False
		Me.cmdClose.Visible = False
		'
		'cmdOCR
		'
		Me.cmdOCR.BackColor = System.Drawing.SystemColors.Control
		Me.cmdOCR.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdOCR.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdOCR.Location = New System.Drawing.Point(269, 364)
		Me.cmdOCR.Name = "cmdOCR"
		Me.cmdOCR.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdOCR.Size = New System.Drawing.Size(65, 25)
		Me.cmdOCR.TabIndex = 9
		Me.cmdOCR.Text = "&OCR"
		Me.ToolTip_ocr.SetToolTip(Me.cmdOCR, "Les OCR innbetalinger fra fil")
		Me.cmdOCR.UseVisualStyleBackColor = False
		Me.cmdOCR.Visible = False
		'
		'ToolTip_ocr
		'
		Me.ToolTip_ocr.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'Tbar
		'
		Me.Tbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
		Me.Tbar.DesignerFlags = 1
		Me.Tbar.DockWithinContainer = Me
		Me.Tbar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
		Me.Tbar.LockToolbars = True
		Me.Tbar.MdiMergeable = False
		Me.Tbar.ShowFullMenusDelay = 500
		Me.Tbar.Style = CType(2, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
		Tbar_Toolbar_Toolbar.DockedColumn = 0
		Tbar_Toolbar_Toolbar.DockedRow = 0
		cboStatus_Tool.Control = Me.cboPas
		cboStatus_Tool.InstanceProps.Width = 131
		AkontoBetaling_Tool.InstanceProps.IsFirstInGroup = True
		Skriv_ut_Tool.InstanceProps.IsFirstInGroup = True
		Tbar_Toolbar_Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {cboStatus_Tool, OCR_Tool, Endreforfall_Tool, AkontoBetaling_Tool, FullBetaling_Tool, Delbetaling_Tool, Tap_Tool, Purring_Tool, Inkassovarsel_Tool, Skriv_ut_Tool, Lukk_Tool})
		Tbar_Toolbar_Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
		Tbar_Toolbar_Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
		Tbar_Toolbar_Toolbar.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
		Tbar_Toolbar_Toolbar.Settings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
		Tbar_Toolbar_Toolbar.ShowInToolbarList = False
		Tbar_Toolbar_Toolbar.Text = "Toolbar"
		Me.Tbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Tbar_Toolbar_Toolbar})
		OCR_Tool1.SharedProps.Caption = "OCR"
		OCR_Tool1.SharedProps.Category = "Menu"
		OCR_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		FullBetaling_Tool1.SharedProps.Caption = "Full betaling"
		FullBetaling_Tool1.SharedProps.Category = "Menu"
		FullBetaling_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Delbetaling_Tool1.SharedProps.Caption = "Delbetaling"
		Delbetaling_Tool1.SharedProps.Category = "Menu"
		Delbetaling_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Tap_Tool1.SharedProps.Caption = "Tap"
		Tap_Tool1.SharedProps.Category = "Menu"
		Tap_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Purring_Tool1.SharedProps.Caption = "Purring"
		Purring_Tool1.SharedProps.Category = "Menu"
		Purring_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Inkassovarsel_Tool1.SharedProps.Caption = "Inkassovarsel"
		Inkassovarsel_Tool1.SharedProps.Category = "Menu"
		Inkassovarsel_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Lukk_Tool1.SharedProps.Caption = "Lukk"
		Lukk_Tool1.SharedProps.Category = "Menu"
		Lukk_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		cboStatus_Tool1.Control = Me.cboPas
		cboStatus_Tool1.SharedProps.Caption = "cboStatus"
		cboStatus_Tool1.SharedProps.Category = "Menu"
		cboStatus_Tool1.SharedProps.Width = 131
		Skriv_ut_Tool1.SharedProps.Caption = "Skriv ut"
		Skriv_ut_Tool1.SharedProps.Category = "Menu"
		Skriv_ut_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Endreforfall_Tool1.SharedProps.Caption = "Endre forfall"
		Endreforfall_Tool1.SharedProps.Category = "Menu"
		Endreforfall_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		AkontoBetaling_Tool1.SharedProps.Caption = "Á konto betaling"
		AkontoBetaling_Tool1.SharedProps.Category = "Menu"
		AkontoBetaling_Tool1.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
		Me.Tbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {OCR_Tool1, FullBetaling_Tool1, Delbetaling_Tool1, Tap_Tool1, Purring_Tool1, Inkassovarsel_Tool1, Lukk_Tool1, cboStatus_Tool1, Skriv_ut_Tool1, Endreforfall_Tool1, AkontoBetaling_Tool1})
		'
		'_frm_Innbetaling_Toolbars_Dock_Area_Left
		'
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.Name = "_frm_Innbetaling_Toolbars_Dock_Area_Left"
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 395)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Tbar
		'
		'_frm_Innbetaling_Toolbars_Dock_Area_Right
		'
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1049, 26)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.Name = "_frm_Innbetaling_Toolbars_Dock_Area_Right"
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 395)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Tbar
		'
		'_frm_Innbetaling_Toolbars_Dock_Area_Top
		'
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.Name = "_frm_Innbetaling_Toolbars_Dock_Area_Top"
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1049, 26)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tbar
		'
		'_frm_Innbetaling_Toolbars_Dock_Area_Bottom
		'
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 421)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.Name = "_frm_Innbetaling_Toolbars_Dock_Area_Bottom"
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1049, 0)
		Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Tbar
		'
		'iGrid
		'
		Me.iGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.iGrid.ColumnAutoResize = True
		iGrid_DesignTimeLayout.LayoutString = resources.GetString("iGrid_DesignTimeLayout.LayoutString")
		Me.iGrid.DesignTimeLayout = iGrid_DesignTimeLayout
		Me.iGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
		Me.iGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
		Me.iGrid.GroupByBoxVisible = False
		Me.iGrid.Location = New System.Drawing.Point(12, 187)
		Me.iGrid.Name = "iGrid"
		Me.iGrid.SelectionMode = CType(1, Janus.Windows.GridEX.SelectionMode)
		Me.iGrid.Size = New System.Drawing.Size(903, 129)
		Me.iGrid.TabIndex = 15
		Me.iGrid.TabStop = False
		Me.iGrid.VisualStyle = CType(2, Janus.Windows.GridEX.VisualStyle)
		'
		'iGridPrint
		'
		Me.iGridPrint.GridEX = Me.iGrid
		'
		'Button1
		'
		Me.Button1.Location = New System.Drawing.Point(627, 80)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(75, 23)
		Me.Button1.TabIndex = 20
		Me.Button1.Text = "Button1"
		Me.Button1.UseVisualStyleBackColor = True
		Me.Button1.Visible = False
		'
		'txtKID
		'
		Me.txtKID.AcceptsReturn = True
		Me.txtKID.BackColor = System.Drawing.SystemColors.Window
		Me.txtKID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtKID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtKID.Location = New System.Drawing.Point(217, 326)
		Me.txtKID.MaxLength = 0
		Me.txtKID.Name = "txtKID"
		Me.txtKID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtKID.Size = New System.Drawing.Size(65, 20)
		Me.txtKID.TabIndex = 21
		Me.txtKID.Text = "0"
		Me.txtKID.Visible = False
		'
		'txtHon
		'
		Me.txtHon.AcceptsReturn = True
		Me.txtHon.BackColor = System.Drawing.SystemColors.Window
		Me.txtHon.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtHon.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtHon.Location = New System.Drawing.Point(288, 326)
		Me.txtHon.MaxLength = 0
		Me.txtHon.Name = "txtHon"
		Me.txtHon.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtHon.Size = New System.Drawing.Size(65, 20)
		Me.txtHon.TabIndex = 26
		Me.txtHon.Text = "0"
		Me.txtHon.Visible = False
		'
		'txtRestBel
		'
		Me.txtRestBel.AcceptsReturn = True
		Me.txtRestBel.BackColor = System.Drawing.SystemColors.Window
		Me.txtRestBel.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtRestBel.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtRestBel.Location = New System.Drawing.Point(359, 326)
		Me.txtRestBel.MaxLength = 0
		Me.txtRestBel.Name = "txtRestBel"
		Me.txtRestBel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtRestBel.Size = New System.Drawing.Size(65, 20)
		Me.txtRestBel.TabIndex = 31
		Me.txtRestBel.Text = "0"
		Me.txtRestBel.Visible = False
		'
		'frm_Innbetaling
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(1049, 421)
		Me.Controls.Add(Me.txtRestBel)
		Me.Controls.Add(Me.txtHon)
		Me.Controls.Add(Me.txtKID)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.iGrid)
		Me.Controls.Add(Me.cmdOCR)
		Me.Controls.Add(Me.cmdInkasso)
		Me.Controls.Add(Me.cmdPurr)
		Me.Controls.Add(Me.cmdFullBet)
		Me.Controls.Add(Me.cmdDelBet)
		Me.Controls.Add(Me.cmdTap)
		Me.Controls.Add(Me.txtID)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.cboPas)
		Me.Controls.Add(Me._frm_Innbetaling_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._frm_Innbetaling_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._frm_Innbetaling_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._frm_Innbetaling_Toolbars_Dock_Area_Bottom)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_Innbetaling"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
		Me.Tag = "Innbetaling"
		Me.Text = "Innbetaling av faktura"
		CType(Me.Tbar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.iGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Public WithEvents cmdOCR As System.Windows.Forms.Button
	Friend WithEvents ToolTip_ocr As System.Windows.Forms.ToolTip
	Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
	Friend WithEvents Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents _frm_Innbetaling_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Innbetaling_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Innbetaling_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_Innbetaling_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents iGrid As Janus.Windows.GridEX.GridEX
	Friend WithEvents iGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents txtKID As System.Windows.Forms.TextBox
    Public WithEvents txtHon As System.Windows.Forms.TextBox
    Public WithEvents txtRestBel As System.Windows.Forms.TextBox
End Class
