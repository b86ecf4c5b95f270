<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FakturaListe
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
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skriv ut")
        Me.tBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.cboHentUtvalg = New System.Windows.Forms.Button
        Me.cboTilKunde = New System.Windows.Forms.ComboBox
        Me.cboFraKunde = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.GridEX1 = New Janus.Windows.GridEX.GridEX
        Me.GridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
        CType(Me.tBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tBar
        '
        Me.tBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.tBar.DesignerFlags = 1
        Me.tBar.DockWithinContainer = Me
        Me.tBar.MdiMergeable = False
        Me.tBar.ShowFullMenusDelay = 500
        Me.tBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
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
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2})
        Me.tBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool5.SharedProps.Caption = "Lukk"
        ButtonTool5.SharedProps.Category = "Menu"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool6.SharedProps.Caption = "Skriv ut"
        ButtonTool6.SharedProps.Category = "Menu"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.tBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6})
        '
        '_frm_FakturaListe_Toolbars_Dock_Area_Left
        '
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 24)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.Name = "_frm_FakturaListe_Toolbars_Dock_Area_Left"
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 582)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Left.ToolbarsManager = Me.tBar
        '
        '_frm_FakturaListe_Toolbars_Dock_Area_Right
        '
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(911, 24)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.Name = "_frm_FakturaListe_Toolbars_Dock_Area_Right"
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 582)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Right.ToolbarsManager = Me.tBar
        '
        '_frm_FakturaListe_Toolbars_Dock_Area_Top
        '
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.Name = "_frm_FakturaListe_Toolbars_Dock_Area_Top"
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(911, 24)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Top.ToolbarsManager = Me.tBar
        '
        '_frm_FakturaListe_Toolbars_Dock_Area_Bottom
        '
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 606)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.Name = "_frm_FakturaListe_Toolbars_Dock_Area_Bottom"
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(911, 0)
        Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.tBar
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.Controls.Add(Me.cboHentUtvalg)
        Me.UiGroupBox1.Controls.Add(Me.cboTilKunde)
        Me.UiGroupBox1.Controls.Add(Me.cboFraKunde)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.cboTil)
        Me.UiGroupBox1.Controls.Add(Me.cboFra)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 24)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(911, 105)
        Me.UiGroupBox1.TabIndex = 4
        '
        'cboHentUtvalg
        '
        Me.cboHentUtvalg.Location = New System.Drawing.Point(620, 12)
        Me.cboHentUtvalg.Name = "cboHentUtvalg"
        Me.cboHentUtvalg.Size = New System.Drawing.Size(75, 23)
        Me.cboHentUtvalg.TabIndex = 17
        Me.cboHentUtvalg.Text = "Hent utvalg"
        Me.cboHentUtvalg.UseVisualStyleBackColor = True
        '
        'cboTilKunde
        '
        Me.cboTilKunde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTilKunde.FormattingEnabled = True
        Me.cboTilKunde.Location = New System.Drawing.Point(310, 39)
        Me.cboTilKunde.Name = "cboTilKunde"
        Me.cboTilKunde.Size = New System.Drawing.Size(304, 21)
        Me.cboTilKunde.TabIndex = 16
        '
        'cboFraKunde
        '
        Me.cboFraKunde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboFraKunde.FormattingEnabled = True
        Me.cboFraKunde.Location = New System.Drawing.Point(310, 12)
        Me.cboFraKunde.Name = "cboFraKunde"
        Me.cboFraKunde.Size = New System.Drawing.Size(304, 21)
        Me.cboFraKunde.TabIndex = 14
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(223, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Fra kunde"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(223, 38)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 15
        Me.Label4.Text = "Til kunde"
        '
        'cboTil
        '
        Me.cboTil.DropDownCalendar.FirstMonth = New Date(2006, 12, 1, 0, 0, 0, 0)
        Me.cboTil.DropDownCalendar.Name = ""
        Me.cboTil.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.cboTil.Location = New System.Drawing.Point(96, 38)
        Me.cboTil.Name = "cboTil"
        Me.cboTil.Size = New System.Drawing.Size(100, 20)
        Me.cboTil.TabIndex = 12
        '
        'cboFra
        '
        Me.cboFra.DropDownCalendar.FirstMonth = New Date(2006, 12, 1, 0, 0, 0, 0)
        Me.cboFra.DropDownCalendar.Name = ""
        Me.cboFra.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
        Me.cboFra.Location = New System.Drawing.Point(96, 12)
        Me.cboFra.Name = "cboFra"
        Me.cboFra.Size = New System.Drawing.Size(100, 20)
        Me.cboFra.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(9, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "F.o.m"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(9, 38)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "T.o.m"
        '
        'GridEX1
        '
        Me.GridEX1.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.GridEX1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridEX1.Location = New System.Drawing.Point(62, 160)
        Me.GridEX1.Name = "GridEX1"
        Me.GridEX1.Size = New System.Drawing.Size(400, 376)
        Me.GridEX1.TabIndex = 5
        '
        'GridPrint
        '
        Me.GridPrint.GridEX = Me.GridEX1
        '
        'frm_FakturaListe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(911, 606)
        Me.Controls.Add(Me.GridEX1)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Controls.Add(Me._frm_FakturaListe_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_FakturaListe_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_FakturaListe_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_FakturaListe_Toolbars_Dock_Area_Bottom)
        Me.Name = "frm_FakturaListe"
        Me.Text = "Fakturaliste"
        CType(Me.tBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        CType(Me.GridEX1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_FakturaListe_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_FakturaListe_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_FakturaListe_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_FakturaListe_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cboHentUtvalg As System.Windows.Forms.Button
    Friend WithEvents cboTilKunde As System.Windows.Forms.ComboBox
    Friend WithEvents cboFraKunde As System.Windows.Forms.ComboBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GridEX1 As Janus.Windows.GridEX.GridEX
    Friend WithEvents GridPrint As Janus.Windows.GridEX.GridEXPrintDocument
End Class
