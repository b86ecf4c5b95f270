<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_KontoUtskrift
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
        Me.components = New System.ComponentModel.Container()
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim sGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_KontoUtskrift))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.sGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument()
        Me.sGrid = New Janus.Windows.GridEX.GridEX()
        Me.txtKode = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.cmdClose = New Janus.Windows.EditControls.UIButton()
        Me.optVis1 = New Janus.Windows.EditControls.UIRadioButton()
        Me.cmdPrint = New Janus.Windows.EditControls.UIButton()
        Me.optVis0 = New Janus.Windows.EditControls.UIRadioButton()
        Me.cmdHent = New Janus.Windows.EditControls.UIButton()
        Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.tBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'tBar
        '
        Me.tBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.tBar.DesignerFlags = 1
        Me.tBar.DockWithinContainer = Me
        Me.tBar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.tBar.MdiMergeable = False
        Me.tBar.ShowFullMenusDelay = 500
        Me.tBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2007
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool4, ButtonTool5, ButtonTool6})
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
        Me.tBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool19.SharedProps.Caption = "Lukk"
        ButtonTool19.SharedProps.Category = "Menu"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool20.SharedProps.Caption = "Skriv ut"
        ButtonTool20.SharedProps.Category = "Menu"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool21.SharedProps.Caption = "Slett"
        ButtonTool21.SharedProps.Category = "Menu"
        ButtonTool21.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.tBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool19, ButtonTool20, ButtonTool21})
        '
        '_frm_KontoUtskrift_Toolbars_Dock_Area_Left
        '
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.Name = "_frm_KontoUtskrift_Toolbars_Dock_Area_Left"
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 611)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tBar
        '
        '_frm_KontoUtskrift_Toolbars_Dock_Area_Right
        '
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1317, 26)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.Name = "_frm_KontoUtskrift_Toolbars_Dock_Area_Right"
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 611)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tBar
        '
        '_frm_KontoUtskrift_Toolbars_Dock_Area_Top
        '
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.Name = "_frm_KontoUtskrift_Toolbars_Dock_Area_Top"
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1317, 26)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tBar
        '
        '_frm_KontoUtskrift_Toolbars_Dock_Area_Bottom
        '
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 637)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.Name = "_frm_KontoUtskrift_Toolbars_Dock_Area_Bottom"
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1317, 0)
        Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tBar
        '
        'sGridPrint
        '
        Me.sGridPrint.GridEX = Me.sGrid
        '
        'sGrid
        '
        Me.sGrid.AllowCardSizing = False
        Me.sGrid.AllowColumnDrag = False
        Me.sGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        sGrid_DesignTimeLayout.LayoutString = resources.GetString("sGrid_DesignTimeLayout.LayoutString")
        Me.sGrid.DesignTimeLayout = sGrid_DesignTimeLayout
        Me.sGrid.Dock = System.Windows.Forms.DockStyle.Top
        Me.sGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.sGrid.GroupByBoxVisible = False
        Me.sGrid.Location = New System.Drawing.Point(0, 26)
        Me.sGrid.Name = "sGrid"
        Me.sGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.sGrid.Size = New System.Drawing.Size(1317, 351)
        Me.sGrid.TabIndex = 0
        Me.sGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'txtKode
        '
        Me.txtKode.AcceptsReturn = True
        Me.txtKode.BackColor = System.Drawing.SystemColors.Window
        Me.txtKode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKode.Location = New System.Drawing.Point(121, 435)
        Me.txtKode.MaxLength = 0
        Me.txtKode.Name = "txtKode"
        Me.txtKode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKode.Size = New System.Drawing.Size(65, 20)
        Me.txtKode.TabIndex = 23
        Me.txtKode.Text = "0"
        Me.txtKode.Visible = False
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(50, 435)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(65, 20)
        Me.txtID.TabIndex = 22
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.cmdClose)
        Me.UiGroupBox1.Controls.Add(Me.optVis1)
        Me.UiGroupBox1.Controls.Add(Me.cmdPrint)
        Me.UiGroupBox1.Controls.Add(Me.optVis0)
        Me.UiGroupBox1.Controls.Add(Me.cmdHent)
        Me.UiGroupBox1.Controls.Add(Me.cboTil)
        Me.UiGroupBox1.Controls.Add(Me.cboFra)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 570)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(1317, 67)
        Me.UiGroupBox1.TabIndex = 28
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(1230, 37)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.Visible = False
        Me.cmdClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'optVis1
        '
        Me.optVis1.BackColor = System.Drawing.Color.Transparent
        Me.optVis1.Location = New System.Drawing.Point(615, 42)
        Me.optVis1.Name = "optVis1"
        Me.optVis1.Size = New System.Drawing.Size(136, 18)
        Me.optVis1.TabIndex = 5
        Me.optVis1.Text = "Spesifisert pr. kunde"
        Me.optVis1.Visible = False
        Me.optVis1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(247, 37)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 7
        Me.cmdPrint.Text = "&Skriv ut"
        Me.cmdPrint.Visible = False
        Me.cmdPrint.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'optVis0
        '
        Me.optVis0.BackColor = System.Drawing.Color.Transparent
        Me.optVis0.Checked = True
        Me.optVis0.Location = New System.Drawing.Point(615, 16)
        Me.optVis0.Name = "optVis0"
        Me.optVis0.Size = New System.Drawing.Size(139, 18)
        Me.optVis0.TabIndex = 4
        Me.optVis0.TabStop = True
        Me.optVis0.Text = "Spesifisert pr. dag"
        Me.optVis0.Visible = False
        Me.optVis0.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmdHent
        '
        Me.cmdHent.Location = New System.Drawing.Point(166, 37)
        Me.cmdHent.Name = "cmdHent"
        Me.cmdHent.Size = New System.Drawing.Size(75, 23)
        Me.cmdHent.TabIndex = 6
        Me.cmdHent.Text = "&Hent"
        Me.cmdHent.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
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
        'frm_KontoUtskrift
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1317, 637)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me.txtKode)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.sGrid)
        Me.Controls.Add(Me._frm_KontoUtskrift_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_KontoUtskrift_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_KontoUtskrift_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_KontoUtskrift_Toolbars_Dock_Area_Bottom)
        Me.Name = "frm_KontoUtskrift"
        Me.Text = "Kundekonto"
        CType(Me.tBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.sGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_KontoUtskrift_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_KontoUtskrift_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_KontoUtskrift_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_KontoUtskrift_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents sGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents sGrid As Janus.Windows.GridEX.GridEX
    Public WithEvents txtKode As System.Windows.Forms.TextBox
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents optVis1 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents cmdPrint As Janus.Windows.EditControls.UIButton
    Friend WithEvents optVis0 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents cmdHent As Janus.Windows.EditControls.UIButton
    Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
End Class
