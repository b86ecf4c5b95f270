<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ProduktStatistikk
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		Try
			If Disposing Then
				If Not components Is Nothing Then
					components.Dispose()
				End If
			End If
		Finally
			MyBase.Dispose(Disposing)
		End Try
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents _frm_ProduktStatistikk_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_ProduktStatistikk_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_ProduktStatistikk_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim ToolsCtlButton3 As Infragistics.Win.UltraWinToolbars.ButtonTool
Dim ToolsCtlButton2 As Infragistics.Win.UltraWinToolbars.ButtonTool
Dim ToolsCtlButton12 As Infragistics.Win.UltraWinToolbars.ButtonTool
Dim ToolsCtlButton11 As Infragistics.Win.UltraWinToolbars.ButtonTool
Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
ToolsCtlButton3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
ToolsCtlButton2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
ToolsCtlButton12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
ToolsCtlButton11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
Dim cboVTil_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
Dim cboVFra_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
Dim pGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ProduktStatistikk))
Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox
Me.cboTilkunde = New Janus.Windows.EditControls.UIComboBox
Me.cboFraKunde = New Janus.Windows.EditControls.UIComboBox
Me.Label1 = New System.Windows.Forms.Label
Me.Label2 = New System.Windows.Forms.Label
Me.cboVTil = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
Me.cboVFra = New Janus.Windows.GridEX.EditControls.MultiColumnCombo
Me.txtTilNavn = New Janus.Windows.GridEX.EditControls.EditBox
Me.txtTilNr = New Janus.Windows.GridEX.EditControls.EditBox
Me.txtTilID = New Janus.Windows.GridEX.EditControls.EditBox
Me.txtFraNavn = New Janus.Windows.GridEX.EditControls.EditBox
Me.txtFraNr = New Janus.Windows.GridEX.EditControls.EditBox
Me.txtFraID = New Janus.Windows.GridEX.EditControls.EditBox
Me.Label8 = New System.Windows.Forms.Label
Me.Label7 = New System.Windows.Forms.Label
Me.Label6 = New System.Windows.Forms.Label
Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo
Me.Label5 = New System.Windows.Forms.Label
Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo
Me.cmdClear = New Janus.Windows.EditControls.UIButton
Me.cmdSearch = New Janus.Windows.EditControls.UIButton
Me.pGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
Me.pGrid = New Janus.Windows.GridEX.GridEX
Me.btnExport = New Janus.Windows.EditControls.UIButton
CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
Me.UiGroupBox1.SuspendLayout()
CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
Me.UiGroupBox2.SuspendLayout()
CType(Me.cboVTil, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.cboVFra, System.ComponentModel.ISupportInitialize).BeginInit()
CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
Me.SuspendLayout()
'
'TBar
'
Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
Me.TBar.DesignerFlags = 1
Me.TBar.DockWithinContainer = Me
Me.TBar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
Me.TBar.MdiMergeable = False
Me.TBar.ShowFullMenusDelay = 500
Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
UltraToolbar2.DockedColumn = 0
UltraToolbar2.DockedRow = 0
UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ToolsCtlButton3, ToolsCtlButton2})
UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
UltraToolbar2.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
UltraToolbar2.ShowInToolbarList = False
UltraToolbar2.Text = "Toolbar"
Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar2})
ToolsCtlButton12.SharedProps.Caption = "Lukk"
ToolsCtlButton12.SharedProps.Category = "Menu"
ToolsCtlButton12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
ToolsCtlButton11.SharedProps.Caption = "Skriv ut"
ToolsCtlButton11.SharedProps.Category = "Menu"
ToolsCtlButton11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ToolsCtlButton12, ToolsCtlButton11})
'
'_frm_ProduktStatistikk_Toolbars_Dock_Area_Left
'
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.Name = "_frm_ProduktStatistikk_Toolbars_Dock_Area_Left"
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 485)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
'
'_frm_ProduktStatistikk_Toolbars_Dock_Area_Right
'
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1102, 26)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.Name = "_frm_ProduktStatistikk_Toolbars_Dock_Area_Right"
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 485)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
'
'_frm_ProduktStatistikk_Toolbars_Dock_Area_Top
'
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.Name = "_frm_ProduktStatistikk_Toolbars_Dock_Area_Top"
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1102, 26)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
'
'_frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom
'
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 511)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.Name = "_frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom"
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1102, 0)
Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
'
'UiGroupBox1
'
Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
Me.UiGroupBox1.Controls.Add(Me.UiGroupBox2)
Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
Me.UiGroupBox1.Location = New System.Drawing.Point(0, 26)
Me.UiGroupBox1.Name = "UiGroupBox1"
Me.UiGroupBox1.Size = New System.Drawing.Size(1102, 126)
Me.UiGroupBox1.TabIndex = 4
Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
'
'UiGroupBox2
'
Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
Me.UiGroupBox2.Controls.Add(Me.btnExport)
Me.UiGroupBox2.Controls.Add(Me.cboTilkunde)
Me.UiGroupBox2.Controls.Add(Me.cboFraKunde)
Me.UiGroupBox2.Controls.Add(Me.Label1)
Me.UiGroupBox2.Controls.Add(Me.Label2)
Me.UiGroupBox2.Controls.Add(Me.cboVTil)
Me.UiGroupBox2.Controls.Add(Me.cboVFra)
Me.UiGroupBox2.Controls.Add(Me.txtTilNavn)
Me.UiGroupBox2.Controls.Add(Me.txtTilNr)
Me.UiGroupBox2.Controls.Add(Me.txtTilID)
Me.UiGroupBox2.Controls.Add(Me.txtFraNavn)
Me.UiGroupBox2.Controls.Add(Me.txtFraNr)
Me.UiGroupBox2.Controls.Add(Me.txtFraID)
Me.UiGroupBox2.Controls.Add(Me.Label8)
Me.UiGroupBox2.Controls.Add(Me.Label7)
Me.UiGroupBox2.Controls.Add(Me.Label6)
Me.UiGroupBox2.Controls.Add(Me.cboTil)
Me.UiGroupBox2.Controls.Add(Me.Label5)
Me.UiGroupBox2.Controls.Add(Me.cboFra)
Me.UiGroupBox2.Controls.Add(Me.cmdClear)
Me.UiGroupBox2.Controls.Add(Me.cmdSearch)
Me.UiGroupBox2.Location = New System.Drawing.Point(11, 3)
Me.UiGroupBox2.Name = "UiGroupBox2"
Me.UiGroupBox2.Size = New System.Drawing.Size(760, 117)
Me.UiGroupBox2.TabIndex = 0
Me.UiGroupBox2.Text = "Søkekriterie"
Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
'
'cboTilkunde
'
Me.cboTilkunde.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
Me.cboTilkunde.Location = New System.Drawing.Point(479, 91)
Me.cboTilkunde.Name = "cboTilkunde"
Me.cboTilkunde.Size = New System.Drawing.Size(208, 20)
Me.cboTilkunde.TabIndex = 28
Me.cboTilkunde.Text = "UiComboBox1"
Me.cboTilkunde.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
'
'cboFraKunde
'
Me.cboFraKunde.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
Me.cboFraKunde.Location = New System.Drawing.Point(479, 65)
Me.cboFraKunde.Name = "cboFraKunde"
Me.cboFraKunde.Size = New System.Drawing.Size(208, 20)
Me.cboFraKunde.TabIndex = 27
Me.cboFraKunde.Text = "UiComboBox1"
Me.cboFraKunde.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
'
'Label1
'
Me.Label1.AutoSize = True
Me.Label1.Location = New System.Drawing.Point(417, 94)
Me.Label1.Name = "Label1"
Me.Label1.Size = New System.Drawing.Size(51, 13)
Me.Label1.TabIndex = 26
Me.Label1.Text = "Kunde til:"
'
'Label2
'
Me.Label2.AutoSize = True
Me.Label2.Location = New System.Drawing.Point(417, 68)
Me.Label2.Name = "Label2"
Me.Label2.Size = New System.Drawing.Size(56, 13)
Me.Label2.TabIndex = 25
Me.Label2.Text = "Kunde fra:"
'
'cboVTil
'
Me.cboVTil.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
cboVTil_DesignTimeLayout.LayoutString = resources.GetString("cboVTil_DesignTimeLayout.LayoutString")
Me.cboVTil.DesignTimeLayout = cboVTil_DesignTimeLayout
Me.cboVTil.DisplayMember = "VareNr"
Me.cboVTil.Location = New System.Drawing.Point(85, 91)
Me.cboVTil.Name = "cboVTil"
Me.cboVTil.SelectedIndex = -1
Me.cboVTil.SelectedItem = Nothing
Me.cboVTil.Size = New System.Drawing.Size(102, 20)
Me.cboVTil.TabIndex = 24
Me.cboVTil.ValueMember = "ID"
Me.cboVTil.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
'
'cboVFra
'
Me.cboVFra.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
cboVFra_DesignTimeLayout.LayoutString = resources.GetString("cboVFra_DesignTimeLayout.LayoutString")
Me.cboVFra.DesignTimeLayout = cboVFra_DesignTimeLayout
Me.cboVFra.DisplayMember = "VareNr"
Me.cboVFra.Location = New System.Drawing.Point(85, 65)
Me.cboVFra.Name = "cboVFra"
Me.cboVFra.SelectedIndex = -1
Me.cboVFra.SelectedItem = Nothing
Me.cboVFra.Size = New System.Drawing.Size(102, 20)
Me.cboVFra.TabIndex = 14
Me.cboVFra.ValueMember = "ID"
Me.cboVFra.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
'
'txtTilNavn
'
Me.txtTilNavn.Location = New System.Drawing.Point(201, 91)
Me.txtTilNavn.Name = "txtTilNavn"
Me.txtTilNavn.ReadOnly = True
Me.txtTilNavn.Size = New System.Drawing.Size(208, 20)
Me.txtTilNavn.TabIndex = 23
'
'txtTilNr
'
Me.txtTilNr.Location = New System.Drawing.Point(269, 196)
Me.txtTilNr.Name = "txtTilNr"
Me.txtTilNr.Size = New System.Drawing.Size(76, 20)
Me.txtTilNr.TabIndex = 22
'
'txtTilID
'
Me.txtTilID.Location = New System.Drawing.Point(187, 196)
Me.txtTilID.Name = "txtTilID"
Me.txtTilID.Size = New System.Drawing.Size(76, 20)
Me.txtTilID.TabIndex = 21
'
'txtFraNavn
'
Me.txtFraNavn.Location = New System.Drawing.Point(201, 65)
Me.txtFraNavn.Name = "txtFraNavn"
Me.txtFraNavn.ReadOnly = True
Me.txtFraNavn.Size = New System.Drawing.Size(208, 20)
Me.txtFraNavn.TabIndex = 20
'
'txtFraNr
'
Me.txtFraNr.Location = New System.Drawing.Point(269, 171)
Me.txtFraNr.Name = "txtFraNr"
Me.txtFraNr.Size = New System.Drawing.Size(76, 20)
Me.txtFraNr.TabIndex = 19
'
'txtFraID
'
Me.txtFraID.Location = New System.Drawing.Point(187, 171)
Me.txtFraID.Name = "txtFraID"
Me.txtFraID.Size = New System.Drawing.Size(76, 20)
Me.txtFraID.TabIndex = 18
'
'Label8
'
Me.Label8.AutoSize = True
Me.Label8.Location = New System.Drawing.Point(9, 94)
Me.Label8.Name = "Label8"
Me.Label8.Size = New System.Drawing.Size(57, 13)
Me.Label8.TabIndex = 17
Me.Label8.Text = "Produkt til:"
'
'Label7
'
Me.Label7.AutoSize = True
Me.Label7.Location = New System.Drawing.Point(9, 68)
Me.Label7.Name = "Label7"
Me.Label7.Size = New System.Drawing.Size(62, 13)
Me.Label7.TabIndex = 15
Me.Label7.Text = "Produkt fra:"
'
'Label6
'
Me.Label6.AutoSize = True
Me.Label6.Location = New System.Drawing.Point(9, 42)
Me.Label6.Name = "Label6"
Me.Label6.Size = New System.Drawing.Size(45, 13)
Me.Label6.TabIndex = 13
Me.Label6.Text = "Til dato:"
'
'cboTil
'
Me.cboTil.DropDownCalendar.FirstMonth = New Date(2007, 4, 1, 0, 0, 0, 0)
Me.cboTil.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
Me.cboTil.Location = New System.Drawing.Point(85, 39)
Me.cboTil.Name = "cboTil"
Me.cboTil.Size = New System.Drawing.Size(102, 20)
Me.cboTil.TabIndex = 12
Me.cboTil.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
'
'Label5
'
Me.Label5.AutoSize = True
Me.Label5.Location = New System.Drawing.Point(9, 16)
Me.Label5.Name = "Label5"
Me.Label5.Size = New System.Drawing.Size(49, 13)
Me.Label5.TabIndex = 11
Me.Label5.Text = "Fra dato:"
'
'cboFra
'
Me.cboFra.DropDownCalendar.FirstMonth = New Date(2007, 4, 1, 0, 0, 0, 0)
Me.cboFra.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
Me.cboFra.Location = New System.Drawing.Point(85, 13)
Me.cboFra.Name = "cboFra"
Me.cboFra.Size = New System.Drawing.Size(102, 20)
Me.cboFra.TabIndex = 10
Me.cboFra.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
'
'cmdClear
'
Me.cmdClear.Location = New System.Drawing.Point(693, 65)
Me.cmdClear.Name = "cmdClear"
Me.cmdClear.Size = New System.Drawing.Size(61, 20)
Me.cmdClear.TabIndex = 9
Me.cmdClear.Text = "&Tøm"
Me.cmdClear.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
'
'cmdSearch
'
Me.cmdSearch.Location = New System.Drawing.Point(693, 91)
Me.cmdSearch.Name = "cmdSearch"
Me.cmdSearch.Size = New System.Drawing.Size(61, 20)
Me.cmdSearch.TabIndex = 8
Me.cmdSearch.Text = "&Søk"
Me.cmdSearch.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
'
'pGridPrint
'
Me.pGridPrint.GridEX = Me.pGrid
'
'pGrid
'
Me.pGrid.AllowCardSizing = False
Me.pGrid.AllowColumnDrag = False
Me.pGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.False
pGrid_DesignTimeLayout.LayoutString = resources.GetString("pGrid_DesignTimeLayout.LayoutString")
Me.pGrid.DesignTimeLayout = pGrid_DesignTimeLayout
Me.pGrid.EmptyRows = True
Me.pGrid.GroupByBoxVisible = False
Me.pGrid.Location = New System.Drawing.Point(12, 156)
Me.pGrid.Name = "pGrid"
Me.pGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.True
Me.pGrid.Size = New System.Drawing.Size(846, 166)
Me.pGrid.TabIndex = 9
Me.pGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.True
Me.pGrid.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
Me.pGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
'
'btnExport
'
Me.btnExport.Icon = CType(resources.GetObject("btnExport.Icon"), System.Drawing.Icon)
Me.btnExport.Location = New System.Drawing.Point(679, 12)
Me.btnExport.Name = "btnExport"
Me.btnExport.Size = New System.Drawing.Size(75, 23)
Me.btnExport.TabIndex = 29
Me.btnExport.Text = "&Eksport"
Me.btnExport.VisualStyle = Janus.Windows.UI.VisualStyle.VS2005
'
'frm_ProduktStatistikk
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.ClientSize = New System.Drawing.Size(1102, 511)
Me.Controls.Add(Me.pGrid)
Me.Controls.Add(Me.UiGroupBox1)
Me.Controls.Add(Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Left)
Me.Controls.Add(Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Right)
Me.Controls.Add(Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Top)
Me.Controls.Add(Me._frm_ProduktStatistikk_Toolbars_Dock_Area_Bottom)
Me.Name = "frm_ProduktStatistikk"
Me.Text = "ProduktStatistikk"
CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
Me.UiGroupBox1.ResumeLayout(False)
CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
Me.UiGroupBox2.ResumeLayout(False)
Me.UiGroupBox2.PerformLayout()
CType(Me.cboVTil, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.cboVFra, System.ComponentModel.ISupportInitialize).EndInit()
CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
Me.ResumeLayout(False)

End Sub
	Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
	Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
	Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
	Friend WithEvents cmdClear As Janus.Windows.EditControls.UIButton
	Friend WithEvents cmdSearch As Janus.Windows.EditControls.UIButton
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
	Friend WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents pGrid As Janus.Windows.GridEX.GridEX
	Friend WithEvents pGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtFraNr As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents txtFraID As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents txtFraNavn As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents txtTilNavn As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents txtTilNr As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents txtTilID As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents cboVFra As Janus.Windows.GridEX.EditControls.MultiColumnCombo
	Friend WithEvents cboVTil As Janus.Windows.GridEX.EditControls.MultiColumnCombo
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Friend WithEvents cboFraKunde As Janus.Windows.EditControls.UIComboBox
	Friend WithEvents cboTilkunde As Janus.Windows.EditControls.UIComboBox
	Friend WithEvents btnExport As Janus.Windows.EditControls.UIButton
#End Region
End Class
