<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Produkter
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
   Friend WithEvents txtID As System.Windows.Forms.TextBox
   Friend WithEvents cmdEdit As System.Windows.Forms.Button
   Friend WithEvents cmdClose As System.Windows.Forms.Button
   Friend WithEvents cmdNew As System.Windows.Forms.Button
   Friend WithEvents cmdDelete As System.Windows.Forms.Button
   <System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponent()
      Me.components = New System.ComponentModel.Container
      Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
      Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nytt produkt")
      Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre produkt")
      Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett produkt")
      Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
      Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
      Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett produkt")
      Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nytt produkt")
      Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre produkt")
      Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
      Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
      Dim pGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Produkter))
      Me.txtID = New System.Windows.Forms.TextBox
      Me.cmdEdit = New System.Windows.Forms.Button
      Me.cmdClose = New System.Windows.Forms.Button
      Me.cmdNew = New System.Windows.Forms.Button
      Me.cmdDelete = New System.Windows.Forms.Button
      Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
      Me._frm_Produkter_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._frm_Produkter_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._frm_Produkter_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
      Me.pGrid = New Janus.Windows.GridEX.GridEX
      Me.pGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
      CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
      CType(Me.pGrid, System.ComponentModel.ISupportInitialize).BeginInit()
      Me.SuspendLayout()
      '
      'txtID
      '
      Me.txtID.Location = New System.Drawing.Point(12, 439)
      Me.txtID.Name = "txtID"
      Me.txtID.Size = New System.Drawing.Size(72, 20)
      Me.txtID.TabIndex = 17
      Me.txtID.Text = "0"
      Me.txtID.Visible = False
      '
      'cmdEdit
      '
      Me.cmdEdit.Location = New System.Drawing.Point(402, 439)
      Me.cmdEdit.Name = "cmdEdit"
      Me.cmdEdit.Size = New System.Drawing.Size(96, 23)
      Me.cmdEdit.TabIndex = 14
      Me.cmdEdit.Text = "Endre"
      Me.cmdEdit.Visible = False
      '
      'cmdClose
      '
      Me.cmdClose.Location = New System.Drawing.Point(506, 439)
      Me.cmdClose.Name = "cmdClose"
      Me.cmdClose.Size = New System.Drawing.Size(96, 23)
      Me.cmdClose.TabIndex = 13
      Me.cmdClose.Text = "&Lukk"
      Me.cmdClose.Visible = False
      '
      'cmdNew
      '
      Me.cmdNew.Location = New System.Drawing.Point(298, 439)
      Me.cmdNew.Name = "cmdNew"
      Me.cmdNew.Size = New System.Drawing.Size(96, 23)
      Me.cmdNew.TabIndex = 16
      Me.cmdNew.Text = "Ny"
      Me.cmdNew.Visible = False
      '
      'cmdDelete
      '
      Me.cmdDelete.Location = New System.Drawing.Point(194, 439)
      Me.cmdDelete.Name = "cmdDelete"
      Me.cmdDelete.Size = New System.Drawing.Size(96, 23)
      Me.cmdDelete.TabIndex = 15
      Me.cmdDelete.Text = "Slett"
      Me.cmdDelete.Visible = False
      '
      'TBar
      '
      Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
      Me.TBar.DesignerFlags = 1
      Me.TBar.DockWithinContainer = Me
      Me.TBar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
      Me.TBar.MdiMergeable = False
      Me.TBar.SaveSettings = True
      Me.TBar.SettingsKey = "frm_Produkter.TBar"
      Me.TBar.ShowFullMenusDelay = 500
      Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
      UltraToolbar1.DockedColumn = 0
      UltraToolbar1.DockedRow = 0
      UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5})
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
      Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
      ButtonTool6.SharedProps.Caption = "Slett produkt"
      ButtonTool6.SharedProps.Category = "Menu"
      ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
      ButtonTool7.SharedProps.Caption = "Nytt produkt"
      ButtonTool7.SharedProps.Category = "Menu"
      ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
      ButtonTool8.SharedProps.Caption = "Endre produkt"
      ButtonTool8.SharedProps.Category = "Menu"
      ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
      ButtonTool9.SharedProps.Caption = "Lukk"
      ButtonTool9.SharedProps.Category = "Menu"
      ButtonTool9.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
      ButtonTool10.SharedProps.Caption = "Skriv ut"
      ButtonTool10.SharedProps.Category = "Menu"
      ButtonTool10.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
      Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10})
      '
      '_frm_Produkter_Toolbars_Dock_Area_Left
      '
      Me._frm_Produkter_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._frm_Produkter_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
      Me._frm_Produkter_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
      Me._frm_Produkter_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
      Me._frm_Produkter_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
      Me._frm_Produkter_Toolbars_Dock_Area_Left.Name = "_frm_Produkter_Toolbars_Dock_Area_Left"
      Me._frm_Produkter_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 480)
      Me._frm_Produkter_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
      '
      '_frm_Produkter_Toolbars_Dock_Area_Right
      '
      Me._frm_Produkter_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._frm_Produkter_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
      Me._frm_Produkter_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
      Me._frm_Produkter_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
      Me._frm_Produkter_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(608, 26)
      Me._frm_Produkter_Toolbars_Dock_Area_Right.Name = "_frm_Produkter_Toolbars_Dock_Area_Right"
      Me._frm_Produkter_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 480)
      Me._frm_Produkter_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
      '
      '_frm_Produkter_Toolbars_Dock_Area_Top
      '
      Me._frm_Produkter_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._frm_Produkter_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
      Me._frm_Produkter_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
      Me._frm_Produkter_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
      Me._frm_Produkter_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
      Me._frm_Produkter_Toolbars_Dock_Area_Top.Name = "_frm_Produkter_Toolbars_Dock_Area_Top"
      Me._frm_Produkter_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(608, 26)
      Me._frm_Produkter_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
      '
      '_frm_Produkter_Toolbars_Dock_Area_Bottom
      '
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 506)
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.Name = "_frm_Produkter_Toolbars_Dock_Area_Bottom"
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(608, 0)
      Me._frm_Produkter_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
      '
      'pGrid
      '
      Me.pGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
      Me.pGrid.ColumnAutoResize = True
      pGrid_DesignTimeLayout.LayoutString = resources.GetString("pGrid_DesignTimeLayout.LayoutString")
      Me.pGrid.DesignTimeLayout = pGrid_DesignTimeLayout
      Me.pGrid.DynamicFiltering = True
      Me.pGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
      Me.pGrid.GroupByBoxVisible = False
      Me.pGrid.Location = New System.Drawing.Point(12, 180)
      Me.pGrid.Name = "pGrid"
      Me.pGrid.Size = New System.Drawing.Size(590, 121)
      Me.pGrid.TabIndex = 22
      Me.pGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
      '
      'pGridPrint
      '
      Me.pGridPrint.GridEX = Me.pGrid
      '
      'frm_Produkter
      '
      Me.ClientSize = New System.Drawing.Size(608, 506)
      Me.Controls.Add(Me.pGrid)
      Me.Controls.Add(Me.txtID)
      Me.Controls.Add(Me.cmdEdit)
      Me.Controls.Add(Me.cmdClose)
      Me.Controls.Add(Me.cmdNew)
      Me.Controls.Add(Me.cmdDelete)
      Me.Controls.Add(Me._frm_Produkter_Toolbars_Dock_Area_Left)
      Me.Controls.Add(Me._frm_Produkter_Toolbars_Dock_Area_Right)
      Me.Controls.Add(Me._frm_Produkter_Toolbars_Dock_Area_Top)
      Me.Controls.Add(Me._frm_Produkter_Toolbars_Dock_Area_Bottom)
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "frm_Produkter"
      Me.Tag = "Produkter"
      Me.Text = "Produkter"
      CType(Me.TBar, System.Configuration.IPersistComponentSettings).LoadComponentSettings()
      CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
      CType(Me.pGrid, System.ComponentModel.ISupportInitialize).EndInit()
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
   Friend WithEvents _frm_Produkter_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
   Friend WithEvents _frm_Produkter_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
   Friend WithEvents _frm_Produkter_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
   Friend WithEvents _frm_Produkter_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
   Friend WithEvents pGrid As Janus.Windows.GridEX.GridEX
   Friend WithEvents pGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
End Class
