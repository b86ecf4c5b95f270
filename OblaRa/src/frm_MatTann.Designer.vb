<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatTann
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents cmdClose As System.Windows.Forms.Button
	Public WithEvents cmdDelete As System.Windows.Forms.Button
	Public WithEvents cmdEdit As System.Windows.Forms.Button
	Public WithEvents cmdNew As System.Windows.Forms.Button
	Public WithEvents txtID As System.Windows.Forms.TextBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	'UPGRADE_WARNING: El modificador de acceso de evento 'RegComboBox.SelectedIndexChanged' cambió de Public a Private. Haga clic en EJECUTAR TAREAS para obtener más información.
	Friend WithEvents cboGruppe As System.Windows.Forms.ComboBox
	Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
	Friend WithEvents _frm_MatTann_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_MatTann_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_MatTann_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	Friend WithEvents _frm_MatTann_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
	'UPGRADE_WARNING: El modificador de acceso de evento 'mGrid.DoubleClick' cambió de Public a Private. Haga clic en EJECUTAR TAREAS para obtener más información.
	Friend WithEvents mGrid As Janus.Windows.GridEX.GridEX
	Friend WithEvents mGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
		Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Gruppe")
		Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
		Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
		Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
		Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
		Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
		Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
		Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
		Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
		Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
		Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Gruppe")
		Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
		Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatTann))
		Me.cboGruppe = New System.Windows.Forms.ComboBox()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.cmdClose = New System.Windows.Forms.Button()
		Me.cmdDelete = New System.Windows.Forms.Button()
		Me.cmdEdit = New System.Windows.Forms.Button()
		Me.cmdNew = New System.Windows.Forms.Button()
		Me.txtID = New System.Windows.Forms.TextBox()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
		Me._frm_MatTann_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._frm_MatTann_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._frm_MatTann_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
		Me.mGrid = New Janus.Windows.GridEX.GridEX()
		Me.mGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument()
		CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.mGrid, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'cboGruppe
		'
		Me.cboGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
		Me.cboGruppe.FormattingEnabled = True
		Me.cboGruppe.Location = New System.Drawing.Point(60, 104)
		Me.cboGruppe.Name = "cboGruppe"
		Me.cboGruppe.Size = New System.Drawing.Size(121, 21)
		Me.cboGruppe.TabIndex = 7
		'
		'cmdClose
		'
		Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
		Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdClose.Location = New System.Drawing.Point(431, 337)
		Me.cmdClose.Name = "cmdClose"
		Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdClose.Size = New System.Drawing.Size(65, 25)
		Me.cmdClose.TabIndex = 4
		Me.cmdClose.Text = "&Lukk"
		Me.cmdClose.UseVisualStyleBackColor = False
		'
		'cmdDelete
		'
		Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
		Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdDelete.Location = New System.Drawing.Point(359, 337)
		Me.cmdDelete.Name = "cmdDelete"
		Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdDelete.Size = New System.Drawing.Size(65, 25)
		Me.cmdDelete.TabIndex = 3
		Me.cmdDelete.Text = "&Slett"
		Me.cmdDelete.UseVisualStyleBackColor = False
		'
		'cmdEdit
		'
		Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
		Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdEdit.Location = New System.Drawing.Point(287, 337)
		Me.cmdEdit.Name = "cmdEdit"
		Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdEdit.Size = New System.Drawing.Size(65, 25)
		Me.cmdEdit.TabIndex = 2
		Me.cmdEdit.Text = "&Endre"
		Me.cmdEdit.UseVisualStyleBackColor = False
		'
		'cmdNew
		'
		Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
		Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
		Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
		Me.cmdNew.Location = New System.Drawing.Point(215, 337)
		Me.cmdNew.Name = "cmdNew"
		Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.cmdNew.Size = New System.Drawing.Size(65, 25)
		Me.cmdNew.TabIndex = 1
		Me.cmdNew.Text = "&Ny"
		Me.cmdNew.UseVisualStyleBackColor = False
		'
		'txtID
		'
		Me.txtID.AcceptsReturn = True
		Me.txtID.BackColor = System.Drawing.SystemColors.Window
		Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtID.Location = New System.Drawing.Point(5, 337)
		Me.txtID.MaxLength = 0
		Me.txtID.Name = "txtID"
		Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtID.Size = New System.Drawing.Size(25, 20)
		Me.txtID.TabIndex = 0
		Me.txtID.Text = "0"
		Me.txtID.Visible = False
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(9, 104)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(45, 13)
		Me.Label1.TabIndex = 6
		Me.Label1.Text = "Gruppe:"
		Me.Label1.Visible = False
		'
		'TBar
		'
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
		ControlContainerTool1.Control = Me.cboGruppe
		ControlContainerTool1.InstanceProps.Width = 123
		UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
		Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
		Me.TBar.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
		Me.TBar.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
		Me.TBar.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
		Me.TBar.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
		ButtonTool6.SharedProps.Caption = "Ny"
		ButtonTool6.SharedProps.Category = "Menu"
		ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool7.SharedProps.Caption = "Endre"
		ButtonTool7.SharedProps.Category = "Menu"
		ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool8.SharedProps.Caption = "Slett"
		ButtonTool8.SharedProps.Category = "Menu"
		ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ButtonTool9.SharedProps.Caption = "Lukk"
		ButtonTool9.SharedProps.Category = "Menu"
		ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		ControlContainerTool2.Control = Me.cboGruppe
		ControlContainerTool2.SharedProps.Caption = "Gruppe"
		ControlContainerTool2.SharedProps.Category = "Menu"
		ControlContainerTool2.SharedProps.Width = 123
		ButtonTool10.SharedProps.Caption = "Skriv ut"
		ButtonTool10.SharedProps.Category = "Menu"
		ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
		Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ControlContainerTool2, ButtonTool10})
		'
		'_frm_MatTann_Toolbars_Dock_Area_Left
		'
		Me._frm_MatTann_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_MatTann_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
		Me._frm_MatTann_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
		Me._frm_MatTann_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_MatTann_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
		Me._frm_MatTann_Toolbars_Dock_Area_Left.Name = "_frm_MatTann_Toolbars_Dock_Area_Left"
		Me._frm_MatTann_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 344)
		Me._frm_MatTann_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
		'
		'_frm_MatTann_Toolbars_Dock_Area_Right
		'
		Me._frm_MatTann_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_MatTann_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
		Me._frm_MatTann_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
		Me._frm_MatTann_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_MatTann_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(759, 26)
		Me._frm_MatTann_Toolbars_Dock_Area_Right.Name = "_frm_MatTann_Toolbars_Dock_Area_Right"
		Me._frm_MatTann_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 344)
		Me._frm_MatTann_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
		'
		'_frm_MatTann_Toolbars_Dock_Area_Top
		'
		Me._frm_MatTann_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_MatTann_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
		Me._frm_MatTann_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
		Me._frm_MatTann_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_MatTann_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
		Me._frm_MatTann_Toolbars_Dock_Area_Top.Name = "_frm_MatTann_Toolbars_Dock_Area_Top"
		Me._frm_MatTann_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(759, 26)
		Me._frm_MatTann_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
		'
		'_frm_MatTann_Toolbars_Dock_Area_Bottom
		'
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(158, 190, 245)
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 370)
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.Name = "_frm_MatTann_Toolbars_Dock_Area_Bottom"
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(759, 0)
		Me._frm_MatTann_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
		'
		'mGrid
		'
		Me.mGrid.AllowCardSizing = False
		Me.mGrid.AllowColumnDrag = False
		Me.mGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
		Me.mGrid.ColumnAutoResize = True
		GridEXLayout1.LayoutString = resources.GetString("mGrid_DesignTimeLayout.LayoutString")
		Me.mGrid.DesignTimeLayout = GridEXLayout1
		Me.mGrid.DynamicFiltering = True
		Me.mGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
		Me.mGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.mGrid.GroupByBoxVisible = False
		Me.mGrid.Location = New System.Drawing.Point(5, 126)
		Me.mGrid.Name = "mGrid"
		Me.mGrid.Size = New System.Drawing.Size(692, 91)
		Me.mGrid.TabIndex = 12
		Me.mGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
		'
		'mGridPrint
		'
		Me.mGridPrint.GridEX = Me.mGrid
		'
		'frm_MatTann
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(759, 370)
		Me.Controls.Add(Me.mGrid)
		Me.Controls.Add(Me.cboGruppe)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.cmdClose)
		Me.Controls.Add(Me.cmdDelete)
		Me.Controls.Add(Me.cmdEdit)
		Me.Controls.Add(Me.cmdNew)
		Me.Controls.Add(Me.txtID)
		Me.Controls.Add(Me._frm_MatTann_Toolbars_Dock_Area_Left)
		Me.Controls.Add(Me._frm_MatTann_Toolbars_Dock_Area_Right)
		Me.Controls.Add(Me._frm_MatTann_Toolbars_Dock_Area_Top)
		Me.Controls.Add(Me._frm_MatTann_Toolbars_Dock_Area_Bottom)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.Location = New System.Drawing.Point(3, 22)
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.Name = "frm_MatTann"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Tag = "Materialer"
		Me.Text = "Materialer"
		CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.mGrid, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()
	End Sub
#End Region
End Class
