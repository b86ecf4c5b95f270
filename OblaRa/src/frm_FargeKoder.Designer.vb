<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_FargeKoder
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lagre")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Ny")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lagre")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Slett")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_FargeKoder_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.Grid = New AxGridEX20.AxGridEX
        Me.pnlEdit = New System.Windows.Forms.Panel
        Me.lblType = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.lblFarge = New System.Windows.Forms.Label
        Me.txtFarge = New System.Windows.Forms.TextBox
        Me.lblTekst = New System.Windows.Forms.Label
        Me.txtTekst = New System.Windows.Forms.TextBox
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlEdit.SuspendLayout()
        Me.SuspendLayout()
        '
        'TBar
        '
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        UltraToolbar1.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar1.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Toolbar"
        UltraToolbar1.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool2, ButtonTool3, ButtonTool4})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1})
        ButtonTool5.SharedProps.Caption = "Ny"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool6.SharedProps.Caption = "Lagre"
        ButtonTool6.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool7.SharedProps.Caption = "Slett"
        ButtonTool7.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool8.SharedProps.Caption = "Lukk"
        ButtonTool8.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool5, ButtonTool6, ButtonTool7, ButtonTool8})
        '
        '_frm_FargeKoder_Toolbars_Dock_Area_Top
        '
        Me._frm_FargeKoder_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_FargeKoder_Toolbars_Dock_Area_Top.Name = "_frm_FargeKoder_Toolbars_Dock_Area_Top"
        Me._frm_FargeKoder_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(424, 25)
        Me._frm_FargeKoder_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        'Grid
        '
        Me.Grid.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Grid.Name = "Grid"
        Me.Grid.TabIndex = 1
        '
        'pnlEdit
        '
        Me.pnlEdit.Controls.Add(Me.lblType)
        Me.pnlEdit.Controls.Add(Me.cboType)
        Me.pnlEdit.Controls.Add(Me.lblFarge)
        Me.pnlEdit.Controls.Add(Me.txtFarge)
        Me.pnlEdit.Controls.Add(Me.lblTekst)
        Me.pnlEdit.Controls.Add(Me.txtTekst)
        Me.pnlEdit.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlEdit.Name = "pnlEdit"
        Me.pnlEdit.Size = New System.Drawing.Size(424, 88)
        Me.pnlEdit.TabIndex = 2
        '
        'lblType
        '
        Me.lblType.Location = New System.Drawing.Point(8, 9)
        Me.lblType.Name = "lblType"
        Me.lblType.Size = New System.Drawing.Size(80, 17)
        Me.lblType.Text = "Fargeskala"
        '
        'cboType
        '
        Me.cboType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboType.Items.AddRange(New Object() {"Vita", "Chromaskop", "Biodent"})
        Me.cboType.Location = New System.Drawing.Point(96, 6)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(140, 21)
        Me.cboType.TabIndex = 0
        '
        'lblFarge
        '
        Me.lblFarge.Location = New System.Drawing.Point(8, 35)
        Me.lblFarge.Name = "lblFarge"
        Me.lblFarge.Size = New System.Drawing.Size(80, 17)
        Me.lblFarge.Text = "Kode"
        '
        'txtFarge
        '
        Me.txtFarge.Location = New System.Drawing.Point(96, 32)
        Me.txtFarge.MaxLength = 8
        Me.txtFarge.Name = "txtFarge"
        Me.txtFarge.Size = New System.Drawing.Size(80, 20)
        Me.txtFarge.TabIndex = 1
        '
        'lblTekst
        '
        Me.lblTekst.Location = New System.Drawing.Point(8, 61)
        Me.lblTekst.Name = "lblTekst"
        Me.lblTekst.Size = New System.Drawing.Size(80, 17)
        Me.lblTekst.Text = "Tekst"
        '
        'txtTekst
        '
        Me.txtTekst.Location = New System.Drawing.Point(96, 58)
        Me.txtTekst.MaxLength = 50
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.Size = New System.Drawing.Size(316, 20)
        Me.txtTekst.TabIndex = 2
        '
        'frm_FargeKoder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(424, 427)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.pnlEdit)
        Me.Controls.Add(Me._frm_FargeKoder_Toolbars_Dock_Area_Top)
        Me.Name = "frm_FargeKoder"
        Me.Text = "Fargekoder"
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlEdit.ResumeLayout(False)
        Me.pnlEdit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents _frm_FargeKoder_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents Grid As AxGridEX20.AxGridEX
    Friend WithEvents pnlEdit As System.Windows.Forms.Panel
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents lblFarge As System.Windows.Forms.Label
    Friend WithEvents txtFarge As System.Windows.Forms.TextBox
    Friend WithEvents lblTekst As System.Windows.Forms.Label
    Friend WithEvents txtTekst As System.Windows.Forms.TextBox
End Class
