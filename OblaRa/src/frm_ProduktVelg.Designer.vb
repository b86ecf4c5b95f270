<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ProduktVelg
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ProduktVelg))
        Dim vGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtRabatt = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtSum = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.txtPris = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.txtAntall = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.chkMva = New Janus.Windows.EditControls.UICheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtBesk = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVareNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.VareFrame = New Janus.Windows.EditControls.UIGroupBox
        Me.chkProduktPris = New Janus.Windows.EditControls.UICheckBox
        Me.btnCancel = New Janus.Windows.EditControls.UIButton
        Me.btnOK = New Janus.Windows.EditControls.UIButton
        Me.vGrid = New Janus.Windows.GridEX.GridEX
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtSearch = New Janus.Windows.GridEX.EditControls.EditBox
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        CType(Me.VareFrame, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.VareFrame.SuspendLayout()
        CType(Me.vGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(6, 531)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(100, 20)
        Me.txtID.TabIndex = 3
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'txtRabatt
        '
        Me.txtRabatt.Location = New System.Drawing.Point(207, 67)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.Size = New System.Drawing.Size(56, 20)
        Me.txtRabatt.TabIndex = 4
        Me.txtRabatt.Text = "0,00"
        Me.txtRabatt.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtRabatt.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtRabatt.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(205, 51)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Rab. %:"
        '
        'txtSum
        '
        Me.txtSum.Location = New System.Drawing.Point(269, 67)
        Me.txtSum.Name = "txtSum"
        Me.txtSum.ReadOnly = True
        Me.txtSum.Size = New System.Drawing.Size(93, 20)
        Me.txtSum.TabIndex = 5
        Me.txtSum.Text = "0,00"
        Me.txtSum.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtSum.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtSum.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtPris
        '
        Me.txtPris.Location = New System.Drawing.Point(108, 67)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.Size = New System.Drawing.Size(93, 20)
        Me.txtPris.TabIndex = 3
        Me.txtPris.Text = "0,00"
        Me.txtPris.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtPris.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtPris.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'txtAntall
        '
        Me.txtAntall.Location = New System.Drawing.Point(6, 67)
        Me.txtAntall.Name = "txtAntall"
        Me.txtAntall.Size = New System.Drawing.Size(93, 20)
        Me.txtAntall.TabIndex = 2
        Me.txtAntall.Text = "0,00"
        Me.txtAntall.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtAntall.Value = New Decimal(New Integer() {0, 0, 0, 0})
        Me.txtAntall.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'chkMva
        '
        Me.chkMva.Location = New System.Drawing.Point(184, 531)
        Me.chkMva.Name = "chkMva"
        Me.chkMva.Size = New System.Drawing.Size(51, 23)
        Me.chkMva.TabIndex = 12
        Me.chkMva.Text = "Mva"
        Me.chkMva.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(267, 51)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Sum:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(106, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Pris:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(4, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Antall:"
        '
        'txtBesk
        '
        Me.txtBesk.Location = New System.Drawing.Point(105, 24)
        Me.txtBesk.Name = "txtBesk"
        Me.txtBesk.Size = New System.Drawing.Size(257, 20)
        Me.txtBesk.TabIndex = 1
        Me.txtBesk.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtBesk.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(105, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Beskrivelse:"
        '
        'txtVareNr
        '
        Me.txtVareNr.Location = New System.Drawing.Point(6, 24)
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.Size = New System.Drawing.Size(93, 20)
        Me.txtVareNr.TabIndex = 0
        Me.txtVareNr.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtVareNr.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(6, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Varenr.:"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.txtSearch)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.VareFrame)
        Me.UiGroupBox1.Controls.Add(Me.btnCancel)
        Me.UiGroupBox1.Controls.Add(Me.btnOK)
        Me.UiGroupBox1.Controls.Add(Me.vGrid)
        Me.UiGroupBox1.Controls.Add(Me.txtID)
        Me.UiGroupBox1.Controls.Add(Me.chkMva)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(496, 560)
        Me.UiGroupBox1.TabIndex = 17
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'VareFrame
        '
        Me.VareFrame.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.VareFrame.Controls.Add(Me.txtBesk)
        Me.VareFrame.Controls.Add(Me.txtVareNr)
        Me.VareFrame.Controls.Add(Me.txtAntall)
        Me.VareFrame.Controls.Add(Me.txtPris)
        Me.VareFrame.Controls.Add(Me.txtRabatt)
        Me.VareFrame.Controls.Add(Me.txtSum)
        Me.VareFrame.Controls.Add(Me.Label1)
        Me.VareFrame.Controls.Add(Me.Label4)
        Me.VareFrame.Controls.Add(Me.Label5)
        Me.VareFrame.Controls.Add(Me.Label3)
        Me.VareFrame.Controls.Add(Me.Label2)
        Me.VareFrame.Controls.Add(Me.chkProduktPris)
        Me.VareFrame.Controls.Add(Me.Label7)
        Me.VareFrame.Location = New System.Drawing.Point(6, 432)
        Me.VareFrame.Name = "VareFrame"
        Me.VareFrame.Size = New System.Drawing.Size(484, 93)
        Me.VareFrame.TabIndex = 19
        Me.VareFrame.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'chkProduktPris
        '
        Me.chkProduktPris.BackColor = System.Drawing.Color.Transparent
        Me.chkProduktPris.Location = New System.Drawing.Point(368, 65)
        Me.chkProduktPris.Name = "chkProduktPris"
        Me.chkProduktPris.Size = New System.Drawing.Size(105, 23)
        Me.chkProduktPris.TabIndex = 6
        Me.chkProduktPris.Text = "Bruk egen pris"
        Me.chkProduktPris.Visible = False
        Me.chkProduktPris.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(415, 531)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "&Avbryt"
        Me.btnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(334, 531)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "&Velg"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'vGrid
        '
        Me.vGrid.AllowCardSizing = False
        Me.vGrid.AllowColumnDrag = False
        Me.vGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        vGrid_DesignTimeLayout.LayoutString = resources.GetString("vGrid_DesignTimeLayout.LayoutString")
        Me.vGrid.DesignTimeLayout = vGrid_DesignTimeLayout
        Me.vGrid.GroupByBoxVisible = False
        Me.vGrid.Location = New System.Drawing.Point(0, 31)
        Me.vGrid.Name = "vGrid"
        Me.vGrid.RowHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.vGrid.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
        Me.vGrid.Size = New System.Drawing.Size(496, 397)
        Me.vGrid.TabIndex = 18
        Me.vGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(3, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(29, 13)
        Me.Label6.TabIndex = 20
        Me.Label6.Text = "Søk:"
        '
        'txtSearch
        '
        Me.txtSearch.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.TextButton
        Me.txtSearch.ButtonText = "X"
        Me.txtSearch.Location = New System.Drawing.Point(38, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(146, 20)
        Me.txtSearch.TabIndex = 21
        Me.txtSearch.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        Me.txtSearch.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'frm_ProduktVelg
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(496, 560)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_ProduktVelg"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Produkter"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        CType(Me.VareFrame, System.ComponentModel.ISupportInitialize).EndInit()
        Me.VareFrame.ResumeLayout(False)
        Me.VareFrame.PerformLayout()
        CType(Me.vGrid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents txtRabatt As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtSum As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtPris As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents txtAntall As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents chkMva As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBesk As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVareNr As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkProduktPris As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents vGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents VareFrame As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtSearch As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
