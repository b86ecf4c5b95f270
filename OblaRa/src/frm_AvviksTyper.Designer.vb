<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_AvviksTyper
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
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents cmdDelete As System.Windows.Forms.Button
    Public WithEvents cmdEdit As System.Windows.Forms.Button
    Public WithEvents cmdNew As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents Grid As AxGridEX20.AxGridEX
    'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_AvviksTyper))
        Dim Ultra1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim Tool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim Tool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Tool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Tool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim Slett_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim Ny_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim Endre_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Endre")
        Dim Close_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.txtID = New System.Windows.Forms.TextBox()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.cmdNew = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.Grid = New AxGridEX20.AxGridEX()
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(8, 208)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(25, 20)
        Me.txtID.TabIndex = 5
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(156, 235)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(65, 25)
        Me.cmdDelete.TabIndex = 4
        Me.cmdDelete.Text = "&Slett"
        Me.cmdDelete.UseVisualStyleBackColor = False
        Me.cmdDelete.Visible = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEdit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEdit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEdit.Location = New System.Drawing.Point(84, 235)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEdit.Size = New System.Drawing.Size(65, 25)
        Me.cmdEdit.TabIndex = 3
        Me.cmdEdit.Text = "&Endre"
        Me.cmdEdit.UseVisualStyleBackColor = False
        Me.cmdEdit.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Location = New System.Drawing.Point(12, 235)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(65, 25)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "&Ny"
        Me.cmdNew.UseVisualStyleBackColor = False
        Me.cmdNew.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(228, 235)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.UseVisualStyleBackColor = False
        Me.cmdClose.Visible = False
        '
        'Grid
        '
        Me.Grid.Enabled = True
        Me.Grid.Location = New System.Drawing.Point(4, 35)
        Me.Grid.Name = "Grid"
        Me.Grid.OcxState = CType(resources.GetObject("Grid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid.Size = New System.Drawing.Size(297, 193)
        Me.Grid.TabIndex = 0
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = CType(-1, Infragistics.Win.DefaultableBoolean)
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 500
        Me.TBar.Style = CType(2, Infragistics.Win.UltraWinToolbars.ToolbarStyle)
        Ultra1.DockedColumn = 0
        Ultra1.DockedRow = 0
        Ultra1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Ultra1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Ultra1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Ultra1.Settings.GrabHandleStyle = CType(1, Infragistics.Win.UltraWinToolbars.GrabHandleStyle)
        Ultra1.ShowInToolbarList = False
        Ultra1.Text = "Toolbar"
        Ultra1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Tool1, Tool2, Tool3, Tool4})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Ultra1})
        Slett_Tool.SharedProps.Caption = "Slett"
        Slett_Tool.SharedProps.Category = "Menu"
        Slett_Tool.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Ny_Tool.SharedProps.Caption = "Ny"
        Ny_Tool.SharedProps.Category = "Menu"
        Ny_Tool.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Endre_Tool.SharedProps.Caption = "Endre"
        Endre_Tool.SharedProps.Category = "Menu"
        Endre_Tool.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Close_Tool.SharedProps.Caption = "Lukk"
        Close_Tool.SharedProps.Category = "Menu"
        Close_Tool.SharedProps.DisplayStyle = CType(2, Infragistics.Win.UltraWinToolbars.ToolDisplayStyle)
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Slett_Tool, Ny_Tool, Endre_Tool, Close_Tool})
        '
        '_frm_AvviksTyper_Toolbars_Dock_Area_Left
        '
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 25)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.Name = "_frm_AvviksTyper_Toolbars_Dock_Area_Left"
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 313)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_AvviksTyper_Toolbars_Dock_Area_Right
        '
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(313, 25)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.Name = "_frm_AvviksTyper_Toolbars_Dock_Area_Right"
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 313)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_AvviksTyper_Toolbars_Dock_Area_Top
        '
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.Name = "_frm_AvviksTyper_Toolbars_Dock_Area_Top"
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(313, 25)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_AvviksTyper_Toolbars_Dock_Area_Bottom
        '
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 338)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.Name = "_frm_AvviksTyper_Toolbars_Dock_Area_Bottom"
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(313, 0)
        Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'frm_AvviksTyper
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(313, 338)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdEdit)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me._frm_AvviksTyper_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_AvviksTyper_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_AvviksTyper_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_AvviksTyper_Toolbars_Dock_Area_Bottom)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_AvviksTyper"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Avvikstyper"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_AvviksTyper_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_AvviksTyper_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_AvviksTyper_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_AvviksTyper_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
#End Region
End Class
