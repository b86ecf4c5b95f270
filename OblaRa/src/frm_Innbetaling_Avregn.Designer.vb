<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Innbetaling_Avregn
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
        Dim iGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Innbetaling_Avregn))
        Me.iGrid = New Janus.Windows.GridEX.GridEX()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnCancel = New Janus.Windows.EditControls.UIButton()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.txtHon = New System.Windows.Forms.TextBox()
        Me.txtKID = New System.Windows.Forms.TextBox()
        Me.txtID = New System.Windows.Forms.TextBox()
        CType(Me.iGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'iGrid
        '
        Me.iGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        iGrid_DesignTimeLayout.LayoutString = resources.GetString("iGrid_DesignTimeLayout.LayoutString")
        Me.iGrid.DesignTimeLayout = iGrid_DesignTimeLayout
        Me.iGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.iGrid.GroupByBoxVisible = False
        Me.iGrid.Location = New System.Drawing.Point(3, 3)
        Me.iGrid.Name = "iGrid"
        Me.iGrid.SelectionMode = Janus.Windows.GridEX.SelectionMode.SingleSelection
        Me.iGrid.Size = New System.Drawing.Size(823, 129)
        Me.iGrid.TabIndex = 16
        Me.iGrid.TabStop = False
        Me.iGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2007
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(671, 138)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 17
        Me.btnOK.Text = "&OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(751, 138)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 18
        Me.btnCancel.Text = "&Avbryt"
        Me.btnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.txtHon)
        Me.UiGroupBox1.Controls.Add(Me.txtKID)
        Me.UiGroupBox1.Controls.Add(Me.txtID)
        Me.UiGroupBox1.Controls.Add(Me.iGrid)
        Me.UiGroupBox1.Controls.Add(Me.btnOK)
        Me.UiGroupBox1.Controls.Add(Me.btnCancel)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(829, 168)
        Me.UiGroupBox1.TabIndex = 19
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2007
        '
        'txtHon
        '
        Me.txtHon.AcceptsReturn = True
        Me.txtHon.BackColor = System.Drawing.SystemColors.Window
        Me.txtHon.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtHon.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtHon.Location = New System.Drawing.Point(145, 141)
        Me.txtHon.MaxLength = 0
        Me.txtHon.Name = "txtHon"
        Me.txtHon.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtHon.Size = New System.Drawing.Size(65, 20)
        Me.txtHon.TabIndex = 29
        Me.txtHon.Text = "0"
        Me.txtHon.Visible = False
        '
        'txtKID
        '
        Me.txtKID.AcceptsReturn = True
        Me.txtKID.BackColor = System.Drawing.SystemColors.Window
        Me.txtKID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKID.Location = New System.Drawing.Point(74, 141)
        Me.txtKID.MaxLength = 0
        Me.txtKID.Name = "txtKID"
        Me.txtKID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKID.Size = New System.Drawing.Size(65, 20)
        Me.txtKID.TabIndex = 28
        Me.txtKID.Text = "0"
        Me.txtKID.Visible = False
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(3, 141)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(65, 20)
        Me.txtID.TabIndex = 27
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'frm_Innbetaling_Avregn
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(829, 168)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Innbetaling_Avregn"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Åpne poster"
        CType(Me.iGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents iGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Public WithEvents txtHon As System.Windows.Forms.TextBox
    Public WithEvents txtKID As System.Windows.Forms.TextBox
    Public WithEvents txtID As System.Windows.Forms.TextBox
End Class
