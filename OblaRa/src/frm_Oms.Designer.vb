<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Oms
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
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Oms))
        Dim oGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.chkBankDato = New Janus.Windows.EditControls.UICheckBox
        Me.cmdClose = New Janus.Windows.EditControls.UIButton
        Me.optVis1 = New Janus.Windows.EditControls.UIRadioButton
        Me.cmdPrint = New Janus.Windows.EditControls.UIButton
        Me.optVis0 = New Janus.Windows.EditControls.UIRadioButton
        Me.cmdHent = New Janus.Windows.EditControls.UIButton
        Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.oGrid = New Janus.Windows.GridEX.GridEX
        Me.oGridPrint = New Janus.Windows.GridEX.GridEXPrintDocument
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.oGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(6, 38)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(49, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "T.o.m."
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
        Me.Label1.Text = "F.o.m."
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.chkBankDato)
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
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 432)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(1035, 67)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'chkBankDato
        '
        Me.chkBankDato.BackColor = System.Drawing.Color.Transparent
        Me.chkBankDato.Checked = True
        Me.chkBankDato.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkBankDato.Location = New System.Drawing.Point(315, 16)
        Me.chkBankDato.Name = "chkBankDato"
        Me.chkBankDato.Size = New System.Drawing.Size(327, 16)
        Me.chkBankDato.TabIndex = 9
        Me.chkBankDato.Text = "Vis innbet. på betalingsdato"
        Me.chkBankDato.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.Location = New System.Drawing.Point(948, 38)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'optVis1
        '
        Me.optVis1.BackColor = System.Drawing.Color.Transparent
        Me.optVis1.Location = New System.Drawing.Point(173, 42)
        Me.optVis1.Name = "optVis1"
        Me.optVis1.Size = New System.Drawing.Size(136, 18)
        Me.optVis1.TabIndex = 5
        Me.optVis1.Text = "Spesifisert pr. kunde"
        Me.optVis1.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(567, 39)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdPrint.TabIndex = 7
        Me.cmdPrint.Text = "&Skriv ut"
        Me.cmdPrint.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'optVis0
        '
        Me.optVis0.BackColor = System.Drawing.Color.Transparent
        Me.optVis0.Checked = True
        Me.optVis0.Location = New System.Drawing.Point(173, 16)
        Me.optVis0.Name = "optVis0"
        Me.optVis0.Size = New System.Drawing.Size(139, 18)
        Me.optVis0.TabIndex = 4
        Me.optVis0.TabStop = True
        Me.optVis0.Text = "Spesifisert pr. dag"
        Me.optVis0.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdHent
        '
        Me.cmdHent.Location = New System.Drawing.Point(486, 39)
        Me.cmdHent.Name = "cmdHent"
        Me.cmdHent.Size = New System.Drawing.Size(75, 23)
        Me.cmdHent.TabIndex = 6
        Me.cmdHent.Text = "&Hent"
        Me.cmdHent.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cboTil
        '
        Me.cboTil.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboTil.DropDownCalendar.Name = ""
        Me.cboTil.Location = New System.Drawing.Point(61, 40)
        Me.cboTil.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboTil.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboTil.Name = "cboTil"
        Me.cboTil.Size = New System.Drawing.Size(106, 20)
        Me.cboTil.TabIndex = 3
        Me.cboTil.Value = New Date(2007, 7, 23, 0, 0, 0, 0)
        '
        'cboFra
        '
        Me.cboFra.DropDownCalendar.FirstMonth = New Date(2007, 2, 1, 0, 0, 0, 0)
        Me.cboFra.DropDownCalendar.Name = ""
        Me.cboFra.Location = New System.Drawing.Point(61, 14)
        Me.cboFra.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboFra.MinDate = New Date(2000, 2, 1, 0, 0, 0, 0)
        Me.cboFra.Name = "cboFra"
        Me.cboFra.Size = New System.Drawing.Size(106, 20)
        Me.cboFra.TabIndex = 1
        Me.cboFra.Value = New Date(2007, 7, 23, 0, 0, 0, 0)
        '
        'oGrid
        '
        Me.oGrid.AllowCardSizing = False
        Me.oGrid.AllowColumnDrag = False
        Me.oGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        oGrid_DesignTimeLayout.LayoutString = resources.GetString("oGrid_DesignTimeLayout.LayoutString")
        Me.oGrid.DesignTimeLayout = oGrid_DesignTimeLayout
        Me.oGrid.EmptyRows = True
        Me.oGrid.GroupByBoxVisible = False
        Me.oGrid.Location = New System.Drawing.Point(49, 125)
        Me.oGrid.Name = "oGrid"
        Me.oGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.oGrid.Size = New System.Drawing.Size(974, 135)
        Me.oGrid.TabIndex = 3
        Me.oGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.oGrid.TotalRowPosition = Janus.Windows.GridEX.TotalRowPosition.BottomFixed
        Me.oGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'oGridPrint
        '
        Me.oGridPrint.GridEX = Me.oGrid
        '
        'frm_Oms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(1035, 499)
        Me.Controls.Add(Me.oGrid)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "frm_Oms"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.WindowsDefaultBounds
        Me.Text = "Omsetningsskjema"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.oGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cmdPrint As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdHent As Janus.Windows.EditControls.UIButton
    Friend WithEvents optVis1 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optVis0 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents cmdClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents oGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents oGridPrint As Janus.Windows.GridEX.GridEXPrintDocument
    Friend WithEvents chkBankDato As Janus.Windows.EditControls.UICheckBox
#End Region
End Class
