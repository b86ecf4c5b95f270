<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Kunder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdNyOrdre As System.Windows.Forms.Button

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Toolbar51 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim Tool As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Gruppe")
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny nota på valgt tannlege")
        Dim Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim Tool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Tool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Tool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim Tool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny nota på valgt tannlege")
        Dim Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim Tool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Tool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Tool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim Tool12 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Gruppe")
        Dim Tool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim kGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Kunder))
        Me.cboKundeGruppe = New System.Windows.Forms.ComboBox
        Me.cmdEdit = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.txtID = New System.Windows.Forms.TextBox
        Me.cmdNyOrdre = New System.Windows.Forms.Button
        Me.Tbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Kunder_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Kunder_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Kunder_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.kGrid = New Janus.Windows.GridEX.GridEX
        Me.kGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboKundeGruppe
        '
        Me.cboKundeGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboKundeGruppe.FormattingEnabled = True
        Me.cboKundeGruppe.Location = New System.Drawing.Point(209, 66)
        Me.cboKundeGruppe.Name = "cboKundeGruppe"
        Me.cboKundeGruppe.Size = New System.Drawing.Size(127, 21)
        Me.cboKundeGruppe.TabIndex = 19
        '
        'cmdEdit
        '
        Me.cmdEdit.Location = New System.Drawing.Point(448, 439)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(96, 23)
        Me.cmdEdit.TabIndex = 7
        Me.cmdEdit.Text = "Endre"
        Me.cmdEdit.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(552, 439)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(96, 23)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(344, 439)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(96, 23)
        Me.cmdNew.TabIndex = 9
        Me.cmdNew.Text = "Ny"
        Me.cmdNew.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(240, 439)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(96, 23)
        Me.cmdDelete.TabIndex = 8
        Me.cmdDelete.Text = "Slett"
        Me.cmdDelete.Visible = False
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(188, 442)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(46, 20)
        Me.txtID.TabIndex = 12
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'cmdNyOrdre
        '
        Me.cmdNyOrdre.Location = New System.Drawing.Point(12, 439)
        Me.cmdNyOrdre.Name = "cmdNyOrdre"
        Me.cmdNyOrdre.Size = New System.Drawing.Size(170, 23)
        Me.cmdNyOrdre.TabIndex = 14
        Me.cmdNyOrdre.Text = "Ny ordre på valgt kunde"
        Me.cmdNyOrdre.Visible = False
        '
        'Tbar
        '
        Me.Tbar.DesignerFlags = 1
        Me.Tbar.DockWithinContainer = Me
        Me.Tbar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Tbar.MdiMergeable = False
        Me.Tbar.ShowFullMenusDelay = 500
        Me.Tbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar51.DockedColumn = 0
        Toolbar51.DockedRow = 0
        Tool.Control = Me.cboKundeGruppe
        Tool.InstanceProps.Width = 129
        Tool8.InstanceProps.IsFirstInGroup = True
        Toolbar51.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool, Tool1, Tool2, Tool5, Tool6, Tool7, Tool8})
        Toolbar51.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Toolbar51.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar51.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Toolbar51.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.Hidden
        Toolbar51.ShowInToolbarList = False
        Toolbar51.Text = "Toolbar"
        Me.Tbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar51})
        Tool3.SharedProps.Caption = "Ny ordre på valgt kunde"
        Tool3.SharedProps.Category = "Menu"
        Tool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool3.SharedProps.Visible = False
        Tool4.SharedProps.Caption = "Slett kunde"
        Tool4.SharedProps.Category = "Menu"
        Tool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool9.SharedProps.Caption = "Ny kunde"
        Tool9.SharedProps.Category = "Menu"
        Tool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool10.SharedProps.Caption = "Endre kunde"
        Tool10.SharedProps.Category = "Menu"
        Tool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool11.SharedProps.Caption = "Lukk"
        Tool11.SharedProps.Category = "Menu"
        Tool11.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Tool12.Control = Me.cboKundeGruppe
        Tool12.SharedProps.Caption = "Gruppe"
        Tool12.SharedProps.Category = "Menu"
        Tool12.SharedProps.Width = 129
        Tool13.SharedProps.Caption = "Skriv ut"
        Tool13.SharedProps.Category = "Menu"
        Tool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Tbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool3, Tool4, Tool9, Tool10, Tool11, Tool12, Tool13})
        '
        '_frm_Kunder_Toolbars_Dock_Area_Left
        '
        Me._frm_Kunder_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kunder_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Kunder_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Kunder_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kunder_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._frm_Kunder_Toolbars_Dock_Area_Left.Name = "_frm_Kunder_Toolbars_Dock_Area_Left"
        Me._frm_Kunder_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 449)
        Me._frm_Kunder_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Tbar
        '
        '_frm_Kunder_Toolbars_Dock_Area_Right
        '
        Me._frm_Kunder_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kunder_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Kunder_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Kunder_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kunder_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(664, 26)
        Me._frm_Kunder_Toolbars_Dock_Area_Right.Name = "_frm_Kunder_Toolbars_Dock_Area_Right"
        Me._frm_Kunder_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 449)
        Me._frm_Kunder_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Tbar
        '
        '_frm_Kunder_Toolbars_Dock_Area_Top
        '
        Me._frm_Kunder_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kunder_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Kunder_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Kunder_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kunder_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Kunder_Toolbars_Dock_Area_Top.Name = "_frm_Kunder_Toolbars_Dock_Area_Top"
        Me._frm_Kunder_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(664, 26)
        Me._frm_Kunder_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tbar
        '
        '_frm_Kunder_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 475)
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.Name = "_frm_Kunder_Toolbars_Dock_Area_Bottom"
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(664, 0)
        Me._frm_Kunder_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Tbar
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'kGrid
        '
        Me.kGrid.AllowCardSizing = False
        Me.kGrid.AllowColumnDrag = False
        Me.kGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.kGrid.ColumnAutoResize = True
        kGrid_DesignTimeLayout.LayoutString = resources.GetString("kGrid_DesignTimeLayout.LayoutString")
        Me.kGrid.DesignTimeLayout = kGrid_DesignTimeLayout
        Me.kGrid.EditorsControlStyle.ButtonAppearance = Janus.Windows.GridEX.ButtonAppearance.Regular
        Me.kGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Manual
        Me.kGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.kGrid.GroupByBoxVisible = False
        Me.kGrid.Location = New System.Drawing.Point(13, 184)
        Me.kGrid.Name = "kGrid"
        Me.kGrid.Size = New System.Drawing.Size(639, 156)
        Me.kGrid.TabIndex = 24
        Me.kGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'kGridPrint
        '
        Me.kGridPrint.GridEX = Me.kGrid
        '
        'frm_Kunder
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(664, 475)
        Me.Controls.Add(Me.kGrid)
        Me.Controls.Add(Me.cboKundeGruppe)
        Me.Controls.Add(Me.cmdNyOrdre)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me._frm_Kunder_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Kunder_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Kunder_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Kunder_Toolbars_Dock_Area_Bottom)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Kunder"
        Me.Tag = "Kunder"
        Me.Text = "Kunder"
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_Kunder_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kunder_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kunder_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Kunder_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboKundeGruppe As System.Windows.Forms.ComboBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents kGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents kGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents txtID As System.Windows.Forms.TextBox
End Class
