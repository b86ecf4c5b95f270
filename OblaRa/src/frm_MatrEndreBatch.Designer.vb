<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatrEndreBatch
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatrEndreBatch))
        Me.Frame2 = New System.Windows.Forms.GroupBox()
        Me.txtFarge = New System.Windows.Forms.TextBox()
        Me.txtTekst = New System.Windows.Forms.TextBox()
        Me.GridB = New AxGridEX20.AxGridEX()
        Me.txtID2 = New System.Windows.Forms.TextBox()
        Me.cmdDeleteB = New System.Windows.Forms.Button()
        Me.cmdEditB = New System.Windows.Forms.Button()
        Me.cmdNewB = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Frame2.SuspendLayout()
        CType(Me.GridB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtFarge)
        Me.Frame2.Controls.Add(Me.txtTekst)
        Me.Frame2.Controls.Add(Me.GridB)
        Me.Frame2.Controls.Add(Me.txtID2)
        Me.Frame2.Controls.Add(Me.cmdDeleteB)
        Me.Frame2.Controls.Add(Me.cmdEditB)
        Me.Frame2.Controls.Add(Me.cmdNewB)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(12, 12)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(302, 257)
        Me.Frame2.TabIndex = 17
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Batchbok"
        '
        'txtFarge
        '
        Me.txtFarge.AcceptsReturn = True
        Me.txtFarge.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarge.Location = New System.Drawing.Point(299, 172)
        Me.txtFarge.MaxLength = 0
        Me.txtFarge.Name = "txtFarge"
        Me.txtFarge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarge.Size = New System.Drawing.Size(137, 20)
        Me.txtFarge.TabIndex = 21
        Me.txtFarge.Visible = False
        '
        'txtTekst
        '
        Me.txtTekst.AcceptsReturn = True
        Me.txtTekst.BackColor = System.Drawing.SystemColors.Window
        Me.txtTekst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTekst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekst.Location = New System.Drawing.Point(299, 146)
        Me.txtTekst.MaxLength = 0
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTekst.Size = New System.Drawing.Size(137, 20)
        Me.txtTekst.TabIndex = 20
        Me.txtTekst.Visible = False
        '
        'GridB
        '
        Me.GridB.Enabled = True
        Me.GridB.Location = New System.Drawing.Point(6, 16)
        Me.GridB.Name = "GridB"
        Me.GridB.OcxState = CType(resources.GetObject("GridB.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridB.Size = New System.Drawing.Size(287, 235)
        Me.GridB.TabIndex = 19
        '
        'txtID2
        '
        Me.txtID2.AcceptsReturn = True
        Me.txtID2.BackColor = System.Drawing.SystemColors.Window
        Me.txtID2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID2.Location = New System.Drawing.Point(300, 120)
        Me.txtID2.MaxLength = 0
        Me.txtID2.Name = "txtID2"
        Me.txtID2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID2.Size = New System.Drawing.Size(25, 20)
        Me.txtID2.TabIndex = 18
        Me.txtID2.Text = "0"
        Me.txtID2.Visible = False
        '
        'cmdDeleteB
        '
        Me.cmdDeleteB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteB.Location = New System.Drawing.Point(300, 80)
        Me.cmdDeleteB.Name = "cmdDeleteB"
        Me.cmdDeleteB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteB.Size = New System.Drawing.Size(65, 25)
        Me.cmdDeleteB.TabIndex = 3
        Me.cmdDeleteB.Text = "&Slett"
        Me.cmdDeleteB.UseVisualStyleBackColor = False
        Me.cmdDeleteB.Visible = False
        '
        'cmdEditB
        '
        Me.cmdEditB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEditB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEditB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEditB.Location = New System.Drawing.Point(300, 48)
        Me.cmdEditB.Name = "cmdEditB"
        Me.cmdEditB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEditB.Size = New System.Drawing.Size(65, 25)
        Me.cmdEditB.TabIndex = 2
        Me.cmdEditB.Text = "&Endre"
        Me.cmdEditB.UseVisualStyleBackColor = False
        Me.cmdEditB.Visible = False
        '
        'cmdNewB
        '
        Me.cmdNewB.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewB.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewB.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewB.Location = New System.Drawing.Point(300, 16)
        Me.cmdNewB.Name = "cmdNewB"
        Me.cmdNewB.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewB.Size = New System.Drawing.Size(65, 25)
        Me.cmdNewB.TabIndex = 1
        Me.cmdNewB.Text = "&Ny"
        Me.cmdNewB.UseVisualStyleBackColor = False
        Me.cmdNewB.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(240, 275)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 20
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(169, 275)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frm_MatrEndreBatch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(326, 308)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Frame2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_MatrEndreBatch"
        Me.ShowIcon = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Velg batch"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.GridB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents txtID2 As System.Windows.Forms.TextBox
    Public WithEvents cmdDeleteB As System.Windows.Forms.Button
    Public WithEvents cmdEditB As System.Windows.Forms.Button
    Public WithEvents cmdNewB As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GridB As AxGridEX20.AxGridEX
    Public WithEvents txtTekst As System.Windows.Forms.TextBox
    Public WithEvents txtFarge As System.Windows.Forms.TextBox
End Class
