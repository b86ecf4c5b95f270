<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Timebok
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool21 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool
        Dim cboBruker_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool
        Dim ControlContainerTool3 As Infragistics.Win.UltraWinToolbars.ControlContainerTool
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Timebok))
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("ToolbarMenu")
        ControlContainerTool1 = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Behandlere")
        ButtonTool1 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tilbake")
        ButtonTool2 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Frem")
        ButtonTool3 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Idag")
        ButtonTool4 = New Infragistics.Win.UltraWinToolbars.ButtonTool("1")
        ButtonTool5 = New Infragistics.Win.UltraWinToolbars.ButtonTool("3")
        ButtonTool6 = New Infragistics.Win.UltraWinToolbars.ButtonTool("5")
        ButtonTool7 = New Infragistics.Win.UltraWinToolbars.ButtonTool("10")
        ButtonTool8 = New Infragistics.Win.UltraWinToolbars.ButtonTool("20")
        ButtonTool9 = New Infragistics.Win.UltraWinToolbars.ButtonTool("30")
        ButtonTool10 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        ButtonTool11 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        ButtonTool12 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Idag")
        ButtonTool13 = New Infragistics.Win.UltraWinToolbars.ButtonTool("1")
        ButtonTool14 = New Infragistics.Win.UltraWinToolbars.ButtonTool("3")
        ButtonTool15 = New Infragistics.Win.UltraWinToolbars.ButtonTool("5")
        ButtonTool16 = New Infragistics.Win.UltraWinToolbars.ButtonTool("10")
        ButtonTool17 = New Infragistics.Win.UltraWinToolbars.ButtonTool("20")
        ButtonTool18 = New Infragistics.Win.UltraWinToolbars.ButtonTool("30")
        ButtonTool19 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Frem")
        Appearance1 = New Infragistics.Win.Appearance()
        ButtonTool20 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tilbake")
        Appearance2 = New Infragistics.Win.Appearance()
        ControlContainerTool2 = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Behandlere")
        ControlContainerTool3 = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Timebok")
        ButtonTool21 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        ButtonTool22 = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        cboBruker_DesignTimeLayout = New Janus.Windows.GridEX.GridEXLayout()
        Me.cboBeh = New System.Windows.Forms.ComboBox()
        Me.cboTimebok = New System.Windows.Forms.ComboBox()
        Me.Kal = New Janus.Windows.Schedule.Schedule()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.Tbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Timebok_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Timebok_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Timebok_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.KalPrint = New Janus.Windows.Schedule.SchedulePrintDocument()
        Me.cboBruker = New Janus.Windows.GridEX.EditControls.MultiColumnCombo()
        CType(Me.Kal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.cboBruker, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboBeh
        '
        Me.cboBeh.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBeh.FormattingEnabled = True
        Me.cboBeh.Location = New System.Drawing.Point(212, 45)
        Me.cboBeh.Name = "cboBeh"
        Me.cboBeh.Size = New System.Drawing.Size(160, 21)
        Me.cboBeh.TabIndex = 5
        '
        'cboTimebok
        '
        Me.cboTimebok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimebok.FormattingEnabled = True
        Me.cboTimebok.Location = New System.Drawing.Point(212, 72)
        Me.cboTimebok.Name = "cboTimebok"
        Me.cboTimebok.Size = New System.Drawing.Size(160, 21)
        Me.cboTimebok.TabIndex = 6
        '
        'Kal
        '
        Me.Kal.Date = New Date(2006, 2, 27, 0, 0, 0, 0)
        Me.Kal.FirstDayOfWeek = Janus.Windows.Schedule.ScheduleDayOfWeek.Monday
        Me.Kal.FirstVisibleTime = System.TimeSpan.Parse("16:00:00")
        Me.Kal.ImageList = Me.ImageList1
        Me.Kal.Location = New System.Drawing.Point(147, 171)
        Me.Kal.MinDate = New Date(1990, 2, 1, 0, 0, 0, 0)
        Me.Kal.MultiSelect = False
        Me.Kal.Name = "Kal"
        Me.Kal.ShowAllDayArea = False
        Me.Kal.Size = New System.Drawing.Size(604, 256)
        Me.Kal.TabIndex = 0
        Me.Kal.TimeFormat = Janus.Windows.Schedule.TimeFormat.Hours24
        Me.Kal.VisualStyle = Janus.Windows.Schedule.VisualStyle.Office2003
        Me.Kal.WorkEndTime = System.TimeSpan.Parse("22:00:00")
        Me.Kal.WorkStartTime = System.TimeSpan.Parse("06:00:00")
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Timebok_Vanlig.ico")
        Me.ImageList1.Images.SetKeyName(1, "Timebok_Protese.ico")
        Me.ImageList1.Images.SetKeyName(2, "Timebok_Gull.ico")
        Me.ImageList1.Images.SetKeyName(3, "Timebok_Gips.ico")
        '
        'Tbar
        '
        Me.Tbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.Tbar.DesignerFlags = 1
        Me.Tbar.DockWithinContainer = Me
        Me.Tbar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.Tbar.MdiMergeable = False
        Me.Tbar.ShowFullMenusDelay = 500
        Me.Tbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.IsMainMenuBar = True
        ControlContainerTool1.Control = Me.cboBeh
        ControlContainerTool1.InstanceProps.Width = 162
        ButtonTool11.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ControlContainerTool1, ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4, ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8, ButtonTool9, ButtonTool10, ButtonTool11})
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "ToolbarMenu"
        Me.Tbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        Me.Tbar.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        ButtonTool12.SharedProps.Caption = "I dag"
        ButtonTool12.SharedProps.Category = "Menu"
        ButtonTool12.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool12.SharedProps.ToolTipText = "Hopp til dagens dato"
        ButtonTool13.SharedProps.Caption = "1"
        ButtonTool13.SharedProps.Category = "Menu"
        ButtonTool13.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool13.SharedProps.ToolTipText = "Vis 1 dag"
        ButtonTool14.SharedProps.Caption = "3"
        ButtonTool14.SharedProps.Category = "Menu"
        ButtonTool14.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool14.SharedProps.ToolTipText = "Vis 3 dager"
        ButtonTool15.SharedProps.Caption = "5"
        ButtonTool15.SharedProps.Category = "Menu"
        ButtonTool15.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool15.SharedProps.ToolTipText = "Vis 5 dager"
        ButtonTool16.SharedProps.Caption = "10"
        ButtonTool16.SharedProps.Category = "Menu"
        ButtonTool16.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool16.SharedProps.ToolTipText = "Vis 10 dager"
        ButtonTool17.SharedProps.Caption = "20"
        ButtonTool17.SharedProps.Category = "Menu"
        ButtonTool17.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool17.SharedProps.ToolTipText = "Vis 20 dager"
        ButtonTool18.SharedProps.Caption = "30"
        ButtonTool18.SharedProps.Category = "Menu"
        ButtonTool18.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool18.SharedProps.ToolTipText = "Vis 30 dager"
        Appearance1.Image = resources.GetObject("Appearance1.Image")
        ButtonTool19.SharedProps.AppearancesSmall.Appearance = Appearance1
        ButtonTool19.SharedProps.Caption = "Frem"
        ButtonTool19.SharedProps.Category = "Menu"
        ButtonTool19.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool19.SharedProps.ToolTipText = "Bla fremover"
        Appearance2.Image = resources.GetObject("Appearance2.Image")
        ButtonTool20.SharedProps.AppearancesSmall.Appearance = Appearance2
        ButtonTool20.SharedProps.Caption = "Tilbake"
        ButtonTool20.SharedProps.Category = "Menu"
        ButtonTool20.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool20.SharedProps.ToolTipText = "Bla bakover"
        ControlContainerTool2.Control = Me.cboBeh
        ControlContainerTool2.SharedProps.Caption = "Behandlere"
        ControlContainerTool2.SharedProps.Category = "Menu"
        ControlContainerTool2.SharedProps.Width = 162
        ControlContainerTool3.Control = Me.cboTimebok
        ControlContainerTool3.SharedProps.Caption = "Timebok"
        ControlContainerTool3.SharedProps.Category = "Menu"
        ControlContainerTool3.SharedProps.Width = 162
        ButtonTool21.SharedProps.Caption = "Lukk"
        ButtonTool21.SharedProps.Category = "Menu"
        ButtonTool21.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool21.SharedProps.ToolTipText = "Lukk timeboken"
        ButtonTool22.SharedProps.Caption = "Skriv ut"
        ButtonTool22.SharedProps.Category = "Menu"
        ButtonTool22.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        Me.Tbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool12, ButtonTool13, ButtonTool14, ButtonTool15, ButtonTool16, ButtonTool17, ButtonTool18, ButtonTool19, ButtonTool20, ControlContainerTool2, ControlContainerTool3, ButtonTool21, ButtonTool22})
        '
        '_frm_Timebok_Toolbars_Dock_Area_Left
        '
        Me._frm_Timebok_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Timebok_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Timebok_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Timebok_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Timebok_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_Timebok_Toolbars_Dock_Area_Left.Name = "_frm_Timebok_Toolbars_Dock_Area_Left"
        Me._frm_Timebok_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 432)
        Me._frm_Timebok_Toolbars_Dock_Area_Left.ToolbarsManager = Me.Tbar
        '
        '_frm_Timebok_Toolbars_Dock_Area_Right
        '
        Me._frm_Timebok_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Timebok_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Timebok_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Timebok_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Timebok_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(796, 24)
        Me._frm_Timebok_Toolbars_Dock_Area_Right.Name = "_frm_Timebok_Toolbars_Dock_Area_Right"
        Me._frm_Timebok_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 432)
        Me._frm_Timebok_Toolbars_Dock_Area_Right.ToolbarsManager = Me.Tbar
        '
        '_frm_Timebok_Toolbars_Dock_Area_Top
        '
        Me._frm_Timebok_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Timebok_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Timebok_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Timebok_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Timebok_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Timebok_Toolbars_Dock_Area_Top.Name = "_frm_Timebok_Toolbars_Dock_Area_Top"
        Me._frm_Timebok_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(796, 24)
        Me._frm_Timebok_Toolbars_Dock_Area_Top.ToolbarsManager = Me.Tbar
        '
        '_frm_Timebok_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 456)
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.Name = "_frm_Timebok_Toolbars_Dock_Area_Bottom"
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(796, 0)
        Me._frm_Timebok_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.Tbar
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'KalPrint
        '
        Me.KalPrint.DateHeadingsFont = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.KalPrint.EndTime = System.TimeSpan.Parse("22:00:00")
        Me.KalPrint.FooterRight = ""
        Me.KalPrint.Schedule = Me.Kal
        Me.KalPrint.ShowDateHeader = False
        '
        'cboBruker
        '
        Me.cboBruker.ComboStyle = Janus.Windows.GridEX.ComboStyle.DropDownList
        cboBruker_DesignTimeLayout.LayoutString = resources.GetString("cboBruker_DesignTimeLayout.LayoutString")
        Me.cboBruker.DesignTimeLayout = cboBruker_DesignTimeLayout
        Me.cboBruker.DisplayMember = "Navn"
        Me.cboBruker.Location = New System.Drawing.Point(378, 72)
        Me.cboBruker.Name = "cboBruker"
        Me.cboBruker.SelectedIndex = -1
        Me.cboBruker.SelectedItem = Nothing
        Me.cboBruker.Size = New System.Drawing.Size(160, 20)
        Me.cboBruker.TabIndex = 11
        Me.cboBruker.ValueMember = "ID"
        Me.cboBruker.Visible = False
        Me.cboBruker.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'frm_Timebok
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(796, 456)
        Me.Controls.Add(Me.cboBruker)
        Me.Controls.Add(Me.Kal)
        Me.Controls.Add(Me.cboTimebok)
        Me.Controls.Add(Me.cboBeh)
        Me.Controls.Add(Me._frm_Timebok_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Timebok_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Timebok_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Timebok_Toolbars_Dock_Area_Bottom)
        Me.MinimizeBox = False
        Me.Name = "frm_Timebok"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Tag = "Timebok"
        Me.Text = "Timebok"
        CType(Me.Kal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cboBruker, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Kal As Janus.Windows.Schedule.Schedule
    Friend WithEvents Tbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_Timebok_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Timebok_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Timebok_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Timebok_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents cboBeh As System.Windows.Forms.ComboBox
    Friend WithEvents cboTimebok As System.Windows.Forms.ComboBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents KalPrint As Janus.Windows.Schedule.SchedulePrintDocument
    Friend WithEvents cboBruker As Janus.Windows.GridEX.EditControls.MultiColumnCombo
End Class
