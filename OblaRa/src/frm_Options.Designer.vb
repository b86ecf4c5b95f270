<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Options
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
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
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents _chkReg_3 As System.Windows.Forms.CheckBox
    Public WithEvents _chkReg_2 As System.Windows.Forms.CheckBox
    Public WithEvents Pb1 As System.Windows.Forms.ProgressBar
    Public WithEvents _chkReg_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkReg_0 As System.Windows.Forms.CheckBox
    Public WithEvents _lblMerk_3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _lblMerk_2 As System.Windows.Forms.Label
    Public WithEvents _lblMerk_1 As System.Windows.Forms.Label
    Public WithEvents _lblMerk_0 As System.Windows.Forms.Label
    Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents lblPil As System.Windows.Forms.Label
    Public WithEvents lblHake As System.Windows.Forms.Label
    Public WithEvents chkReg As Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray
    Public WithEvents lblMerk As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Options))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Frame1 = New System.Windows.Forms.GroupBox
        Me._chkReg_3 = New System.Windows.Forms.CheckBox
        Me._chkReg_2 = New System.Windows.Forms.CheckBox
        Me.Pb1 = New System.Windows.Forms.ProgressBar
        Me._chkReg_1 = New System.Windows.Forms.CheckBox
        Me._chkReg_0 = New System.Windows.Forms.CheckBox
        Me._lblMerk_3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me._lblMerk_2 = New System.Windows.Forms.Label
        Me._lblMerk_1 = New System.Windows.Forms.Label
        Me._lblMerk_0 = New System.Windows.Forms.Label
        Me.lblPil = New System.Windows.Forms.Label
        Me.lblHake = New System.Windows.Forms.Label
        Me.chkReg = New Microsoft.VisualBasic.Compatibility.VB6.CheckBoxArray(Me.components)
        Me.lblMerk = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.Frame1.SuspendLayout()
        CType(Me.chkReg, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblMerk, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(160, 184)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 0
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(232, 184)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'Frame1
        '
        Me.Frame1.BackColor = System.Drawing.SystemColors.Control
        Me.Frame1.Controls.Add(Me._chkReg_3)
        Me.Frame1.Controls.Add(Me._chkReg_2)
        Me.Frame1.Controls.Add(Me.Pb1)
        Me.Frame1.Controls.Add(Me._chkReg_1)
        Me.Frame1.Controls.Add(Me._chkReg_0)
        Me.Frame1.Controls.Add(Me._lblMerk_3)
        Me.Frame1.Controls.Add(Me.Label4)
        Me.Frame1.Controls.Add(Me.Label3)
        Me.Frame1.Controls.Add(Me.Label2)
        Me.Frame1.Controls.Add(Me.Label1)
        Me.Frame1.Controls.Add(Me._lblMerk_2)
        Me.Frame1.Controls.Add(Me._lblMerk_1)
        Me.Frame1.Controls.Add(Me._lblMerk_0)
        Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame1.Location = New System.Drawing.Point(8, 8)
        Me.Frame1.Name = "Frame1"
        Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame1.Size = New System.Drawing.Size(297, 169)
        Me.Frame1.TabIndex = 0
        Me.Frame1.TabStop = False
        Me.Frame1.Text = "Faste registre"
        '
        '_chkReg_3
        '
        Me._chkReg_3.BackColor = System.Drawing.SystemColors.Control
        Me._chkReg_3.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkReg_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkReg_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReg.SetIndex(Me._chkReg_3, CType(3, Short))
        Me._chkReg_3.Location = New System.Drawing.Point(224, 96)
        Me._chkReg_3.Name = "_chkReg_3"
        Me._chkReg_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkReg_3.Size = New System.Drawing.Size(17, 17)
        Me._chkReg_3.TabIndex = 11
        Me._chkReg_3.UseVisualStyleBackColor = False
        Me._chkReg_3.Visible = False
        '
        '_chkReg_2
        '
        Me._chkReg_2.BackColor = System.Drawing.SystemColors.Control
        Me._chkReg_2.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkReg_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkReg_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReg.SetIndex(Me._chkReg_2, CType(2, Short))
        Me._chkReg_2.Location = New System.Drawing.Point(224, 72)
        Me._chkReg_2.Name = "_chkReg_2"
        Me._chkReg_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkReg_2.Size = New System.Drawing.Size(17, 17)
        Me._chkReg_2.TabIndex = 8
        Me._chkReg_2.UseVisualStyleBackColor = False
        Me._chkReg_2.Visible = False
        '
        'Pb1
        '
        Me.Pb1.Location = New System.Drawing.Point(8, 144)
        Me.Pb1.Name = "Pb1"
        Me.Pb1.Size = New System.Drawing.Size(281, 17)
        Me.Pb1.TabIndex = 12
        '
        '_chkReg_1
        '
        Me._chkReg_1.BackColor = System.Drawing.SystemColors.Control
        Me._chkReg_1.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkReg_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkReg_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReg.SetIndex(Me._chkReg_1, CType(1, Short))
        Me._chkReg_1.Location = New System.Drawing.Point(224, 48)
        Me._chkReg_1.Name = "_chkReg_1"
        Me._chkReg_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkReg_1.Size = New System.Drawing.Size(17, 17)
        Me._chkReg_1.TabIndex = 5
        Me._chkReg_1.UseVisualStyleBackColor = False
        '
        '_chkReg_0
        '
        Me._chkReg_0.BackColor = System.Drawing.SystemColors.Control
        Me._chkReg_0.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._chkReg_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._chkReg_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkReg.SetIndex(Me._chkReg_0, CType(0, Short))
        Me._chkReg_0.Location = New System.Drawing.Point(224, 24)
        Me._chkReg_0.Name = "_chkReg_0"
        Me._chkReg_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._chkReg_0.Size = New System.Drawing.Size(17, 17)
        Me._chkReg_0.TabIndex = 2
        Me._chkReg_0.UseVisualStyleBackColor = False
        '
        '_lblMerk_3
        '
        Me._lblMerk_3.BackColor = System.Drawing.SystemColors.Control
        Me._lblMerk_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMerk_3.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me._lblMerk_3.ForeColor = System.Drawing.Color.Blue
        Me.lblMerk.SetIndex(Me._lblMerk_3, CType(3, Short))
        Me._lblMerk_3.Location = New System.Drawing.Point(40, 96)
        Me._lblMerk_3.Name = "_lblMerk_3"
        Me._lblMerk_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMerk_3.Size = New System.Drawing.Size(25, 17)
        Me._lblMerk_3.TabIndex = 9
        Me._lblMerk_3.Text = "è"
        Me._lblMerk_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblMerk_3.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(72, 96)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(137, 17)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Tom"
        Me.Label4.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(72, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(145, 17)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Tom"
        Me.Label3.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(72, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(145, 17)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Fargeskala"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(72, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(145, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Postadresse/fylke register"
        '
        '_lblMerk_2
        '
        Me._lblMerk_2.BackColor = System.Drawing.SystemColors.Control
        Me._lblMerk_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMerk_2.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me._lblMerk_2.ForeColor = System.Drawing.Color.Blue
        Me.lblMerk.SetIndex(Me._lblMerk_2, CType(2, Short))
        Me._lblMerk_2.Location = New System.Drawing.Point(40, 72)
        Me._lblMerk_2.Name = "_lblMerk_2"
        Me._lblMerk_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMerk_2.Size = New System.Drawing.Size(25, 17)
        Me._lblMerk_2.TabIndex = 6
        Me._lblMerk_2.Text = "è"
        Me._lblMerk_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me._lblMerk_2.Visible = False
        '
        '_lblMerk_1
        '
        Me._lblMerk_1.BackColor = System.Drawing.SystemColors.Control
        Me._lblMerk_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMerk_1.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me._lblMerk_1.ForeColor = System.Drawing.Color.Blue
        Me.lblMerk.SetIndex(Me._lblMerk_1, CType(1, Short))
        Me._lblMerk_1.Location = New System.Drawing.Point(40, 48)
        Me._lblMerk_1.Name = "_lblMerk_1"
        Me._lblMerk_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMerk_1.Size = New System.Drawing.Size(25, 17)
        Me._lblMerk_1.TabIndex = 3
        Me._lblMerk_1.Text = "è"
        Me._lblMerk_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        '_lblMerk_0
        '
        Me._lblMerk_0.BackColor = System.Drawing.SystemColors.Control
        Me._lblMerk_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMerk_0.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me._lblMerk_0.ForeColor = System.Drawing.Color.Blue
        Me.lblMerk.SetIndex(Me._lblMerk_0, CType(0, Short))
        Me._lblMerk_0.Location = New System.Drawing.Point(40, 24)
        Me._lblMerk_0.Name = "_lblMerk_0"
        Me._lblMerk_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMerk_0.Size = New System.Drawing.Size(25, 17)
        Me._lblMerk_0.TabIndex = 0
        Me._lblMerk_0.Text = "è"
        Me._lblMerk_0.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblPil
        '
        Me.lblPil.BackColor = System.Drawing.SystemColors.Control
        Me.lblPil.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPil.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblPil.ForeColor = System.Drawing.Color.Blue
        Me.lblPil.Location = New System.Drawing.Point(40, 232)
        Me.lblPil.Name = "lblPil"
        Me.lblPil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPil.Size = New System.Drawing.Size(25, 17)
        Me.lblPil.TabIndex = 14
        Me.lblPil.Text = "è"
        '
        'lblHake
        '
        Me.lblHake.BackColor = System.Drawing.SystemColors.Control
        Me.lblHake.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblHake.Font = New System.Drawing.Font("Wingdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.lblHake.ForeColor = System.Drawing.Color.Red
        Me.lblHake.Location = New System.Drawing.Point(88, 232)
        Me.lblHake.Name = "lblHake"
        Me.lblHake.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblHake.Size = New System.Drawing.Size(25, 17)
        Me.lblHake.TabIndex = 13
        Me.lblHake.Text = "ü"
        '
        'frm_Options
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(312, 216)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Frame1)
        Me.Controls.Add(Me.lblPil)
        Me.Controls.Add(Me.lblHake)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Options"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Oppdatering"
        Me.Frame1.ResumeLayout(False)
        CType(Me.chkReg, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblMerk, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
