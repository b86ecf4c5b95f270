<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_BatchOversikt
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
        Dim AapenGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cmdDel As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cmdNew As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cmdEdit As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cmdClose As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cmdPrint As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim LukketGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim LagerGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim SokGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_BatchOversikt))
        Dim TBar_Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        cmdDel = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett produkt")
        cmdNew = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nytt produkt")
        cmdEdit = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre produkt")
        cmdClose = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        cmdPrint = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Me.UiTab = New Janus.Windows.UI.Tab.UITab()
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage()
        Me.AapenGrid = New Janus.Windows.GridEX.GridEX()
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LukketGrid = New Janus.Windows.GridEX.GridEX()
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage()
        Me.LagerGrid = New Janus.Windows.GridEX.GridEX()
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage()
        Me.SokGrid = New Janus.Windows.GridEX.GridEX()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.UiGroupBox2 = New Janus.Windows.EditControls.UIGroupBox()
        Me.cmdClear = New Janus.Windows.EditControls.UIButton()
        Me.cmdSearch = New Janus.Windows.EditControls.UIButton()
        Me.txtBatch = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPasient = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKunde = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtOrdre = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.PrintGrid = New Janus.Windows.GridEX.GridEXPrintDocument()
        CType(Me.UiTab, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.AapenGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.LukketGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.LagerGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage4.SuspendLayout()
        CType(Me.SokGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox2.SuspendLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UiTab
        '
        Me.UiTab.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiTab.Location = New System.Drawing.Point(0, 51)
        Me.UiTab.Name = "UiTab"
        Me.UiTab.Size = New System.Drawing.Size(798, 387)
        Me.UiTab.TabIndex = 0
        Me.UiTab.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4})
        Me.UiTab.VisualStyle = Janus.Windows.UI.Tab.TabVisualStyle.Office2003
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.AapenGrid)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(796, 365)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Åpen batch"
        '
        'AapenGrid
        '
        Me.AapenGrid.ColumnAutoResize = True
        AapenGrid_DesignTimeLayout.LayoutString = resources.GetString("AapenGrid_DesignTimeLayout.LayoutString")
        Me.AapenGrid.DesignTimeLayout = AapenGrid_DesignTimeLayout
        Me.AapenGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.AapenGrid.DynamicFiltering = True
        Me.AapenGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.AapenGrid.GroupByBoxVisible = False
        Me.AapenGrid.Location = New System.Drawing.Point(0, 0)
        Me.AapenGrid.Name = "AapenGrid"
        Me.AapenGrid.Size = New System.Drawing.Size(796, 365)
        Me.AapenGrid.TabIndex = 0
        Me.AapenGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.LukketGrid)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(796, 392)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Lukket batch"
        '
        'LukketGrid
        '
        Me.LukketGrid.ColumnAutoResize = True
        LukketGrid_DesignTimeLayout.LayoutString = resources.GetString("LukketGrid_DesignTimeLayout.LayoutString")
        Me.LukketGrid.DesignTimeLayout = LukketGrid_DesignTimeLayout
        Me.LukketGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LukketGrid.DynamicFiltering = True
        Me.LukketGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.LukketGrid.GroupByBoxVisible = False
        Me.LukketGrid.Location = New System.Drawing.Point(0, 0)
        Me.LukketGrid.Name = "LukketGrid"
        Me.LukketGrid.Size = New System.Drawing.Size(796, 392)
        Me.LukketGrid.TabIndex = 1
        Me.LukketGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.LagerGrid)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(796, 392)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Lagerført batch"
        '
        'LagerGrid
        '
        Me.LagerGrid.ColumnAutoResize = True
        LagerGrid_DesignTimeLayout.LayoutString = resources.GetString("LagerGrid_DesignTimeLayout.LayoutString")
        Me.LagerGrid.DesignTimeLayout = LagerGrid_DesignTimeLayout
        Me.LagerGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LagerGrid.DynamicFiltering = True
        Me.LagerGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.LagerGrid.GroupByBoxVisible = False
        Me.LagerGrid.Location = New System.Drawing.Point(0, 0)
        Me.LagerGrid.Name = "LagerGrid"
        Me.LagerGrid.Size = New System.Drawing.Size(796, 392)
        Me.LagerGrid.TabIndex = 2
        Me.LagerGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.SokGrid)
        Me.UiTabPage4.Controls.Add(Me.UiGroupBox1)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(796, 392)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "Batch søk"
        '
        'SokGrid
        '
        Me.SokGrid.ColumnAutoResize = True
        SokGrid_DesignTimeLayout.LayoutString = resources.GetString("SokGrid_DesignTimeLayout.LayoutString")
        Me.SokGrid.DesignTimeLayout = SokGrid_DesignTimeLayout
        Me.SokGrid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SokGrid.DynamicFiltering = True
        Me.SokGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.SokGrid.GroupByBoxVisible = False
        Me.SokGrid.Location = New System.Drawing.Point(0, 128)
        Me.SokGrid.Name = "SokGrid"
        Me.SokGrid.Size = New System.Drawing.Size(796, 264)
        Me.SokGrid.TabIndex = 2
        Me.SokGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.ControlContainer
        Me.UiGroupBox1.Controls.Add(Me.UiGroupBox2)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(796, 128)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'UiGroupBox2
        '
        Me.UiGroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.UiGroupBox2.Controls.Add(Me.cmdClear)
        Me.UiGroupBox2.Controls.Add(Me.cmdSearch)
        Me.UiGroupBox2.Controls.Add(Me.txtBatch)
        Me.UiGroupBox2.Controls.Add(Me.Label4)
        Me.UiGroupBox2.Controls.Add(Me.txtPasient)
        Me.UiGroupBox2.Controls.Add(Me.Label3)
        Me.UiGroupBox2.Controls.Add(Me.txtKunde)
        Me.UiGroupBox2.Controls.Add(Me.Label2)
        Me.UiGroupBox2.Controls.Add(Me.txtOrdre)
        Me.UiGroupBox2.Controls.Add(Me.Label1)
        Me.UiGroupBox2.Location = New System.Drawing.Point(11, 3)
        Me.UiGroupBox2.Name = "UiGroupBox2"
        Me.UiGroupBox2.Size = New System.Drawing.Size(298, 120)
        Me.UiGroupBox2.TabIndex = 0
        Me.UiGroupBox2.Text = "Søkekriterie"
        Me.UiGroupBox2.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(225, 67)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(61, 20)
        Me.cmdClear.TabIndex = 9
        Me.cmdClear.Text = "&Tøm"
        Me.cmdClear.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(225, 93)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(61, 20)
        Me.cmdSearch.TabIndex = 8
        Me.cmdSearch.Text = "&Søk"
        Me.cmdSearch.VisualStyle = Janus.Windows.UI.VisualStyle.Office2007
        '
        'txtBatch
        '
        Me.txtBatch.Location = New System.Drawing.Point(99, 93)
        Me.txtBatch.Name = "txtBatch"
        Me.txtBatch.Size = New System.Drawing.Size(120, 20)
        Me.txtBatch.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(10, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Batch:"
        '
        'txtPasient
        '
        Me.txtPasient.Location = New System.Drawing.Point(99, 67)
        Me.txtPasient.Name = "txtPasient"
        Me.txtPasient.Size = New System.Drawing.Size(120, 20)
        Me.txtPasient.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 70)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(45, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Pasient:"
        '
        'txtKunde
        '
        Me.txtKunde.Location = New System.Drawing.Point(99, 41)
        Me.txtKunde.Name = "txtKunde"
        Me.txtKunde.Size = New System.Drawing.Size(120, 20)
        Me.txtKunde.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(10, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Kundenavn:"
        '
        'txtOrdre
        '
        Me.txtOrdre.Location = New System.Drawing.Point(99, 15)
        Me.txtOrdre.Name = "txtOrdre"
        Me.txtOrdre.Size = New System.Drawing.Size(120, 20)
        Me.txtOrdre.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(48, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ordre nr:"
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.True
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 500
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.VisualStudio2005
        TBar_Toolbar.DockedColumn = 0
        TBar_Toolbar.DockedRow = 0
        TBar_Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        TBar_Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        TBar_Toolbar.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        TBar_Toolbar.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        TBar_Toolbar.ShowInToolbarList = False
        TBar_Toolbar.Text = "Toolbar"
        TBar_Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {TBar_Toolbar})
        cmdDel.SharedProps.Caption = "Slett produkt"
        cmdDel.SharedProps.Category = "Menu"
        cmdDel.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        cmdNew.SharedProps.Caption = "Nytt produkt"
        cmdNew.SharedProps.Category = "Menu"
        cmdNew.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        cmdEdit.SharedProps.Caption = "Endre produkt"
        cmdEdit.SharedProps.Category = "Menu"
        cmdEdit.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        cmdClose.SharedProps.Caption = "Lukk"
        cmdClose.SharedProps.Category = "Menu"
        cmdClose.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        cmdPrint.SharedProps.Caption = "Skriv ut"
        cmdPrint.SharedProps.Category = "Menu"
        cmdPrint.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {cmdDel, cmdNew, cmdEdit, cmdClose, cmdPrint})
        '
        '_frm_BatchOversikt_Toolbars_Dock_Area_Left
        '
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 51)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.Name = "_frm_BatchOversikt_Toolbars_Dock_Area_Left"
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 387)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_BatchOversikt_Toolbars_Dock_Area_Right
        '
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(798, 51)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.Name = "_frm_BatchOversikt_Toolbars_Dock_Area_Right"
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 387)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_BatchOversikt_Toolbars_Dock_Area_Top
        '
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.Name = "_frm_BatchOversikt_Toolbars_Dock_Area_Top"
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(798, 51)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_BatchOversikt_Toolbars_Dock_Area_Bottom
        '
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 438)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.Name = "_frm_BatchOversikt_Toolbars_Dock_Area_Bottom"
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(798, 0)
        Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'frm_BatchOversikt
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(798, 438)
        Me.Controls.Add(Me.UiTab)
        Me.Controls.Add(Me._frm_BatchOversikt_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_BatchOversikt_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_BatchOversikt_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_BatchOversikt_Toolbars_Dock_Area_Bottom)
        Me.Name = "frm_BatchOversikt"
        Me.Text = "BatchOversikt"
        CType(Me.UiTab, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        CType(Me.AapenGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        CType(Me.LukketGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage3.ResumeLayout(False)
        CType(Me.LagerGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        CType(Me.SokGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.UiGroupBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox2.ResumeLayout(False)
        Me.UiGroupBox2.PerformLayout()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiTab As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_BatchOversikt_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_BatchOversikt_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_BatchOversikt_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_BatchOversikt_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents AapenGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents PrintGrid As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents LukketGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents LagerGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents SokGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtBatch As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPasient As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKunde As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtOrdre As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClear As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdSearch As Janus.Windows.EditControls.UIButton
End Class
