<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmOLEDBLogin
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
    Public WithEvents chkUpdateBin As System.Windows.Forms.CheckBox
    Public WithEvents txtServer As System.Windows.Forms.TextBox
    Public WithEvents txtUID As System.Windows.Forms.TextBox
    Public WithEvents txtPWD As System.Windows.Forms.TextBox
    Public WithEvents lblDatabase As System.Windows.Forms.Label
    Public WithEvents lblPWD As System.Windows.Forms.Label
    Public WithEvents lblServer As System.Windows.Forms.Label
    Public WithEvents _lblUsername_4 As System.Windows.Forms.Label
    Public WithEvents fraStep3 As Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray
    Public WithEvents lblUsername As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOLEDBLogin))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(components)
        Me.chkUpdateBin = New System.Windows.Forms.CheckBox
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtUID = New System.Windows.Forms.TextBox
        Me.txtPWD = New System.Windows.Forms.TextBox
        Me.lblDatabase = New System.Windows.Forms.Label
        Me.lblPWD = New System.Windows.Forms.Label
        Me.lblServer = New System.Windows.Forms.Label
        Me._lblUsername_4 = New System.Windows.Forms.Label
        Me.fraStep3 = New Microsoft.VisualBasic.Compatibility.VB6.GroupBoxArray(components)
        Me.lblUsername = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(components)
        Me.cmdOptions = New System.Windows.Forms.Button
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.cboDatabase = New Janus.Windows.EditControls.UIComboBox
        Me.cmdConnect = New Janus.Windows.EditControls.UIButton
        Me.cmdCancel = New Janus.Windows.EditControls.UIButton
        Me.cmdOK = New Janus.Windows.EditControls.UIButton
        CType(Me.fraStep3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.lblUsername, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'chkUpdateBin
        '
        Me.chkUpdateBin.BackColor = System.Drawing.Color.Transparent
        Me.chkUpdateBin.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkUpdateBin.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkUpdateBin.Location = New System.Drawing.Point(3, 178)
        Me.chkUpdateBin.Name = "chkUpdateBin"
        Me.chkUpdateBin.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkUpdateBin.Size = New System.Drawing.Size(132, 18)
        Me.chkUpdateBin.TabIndex = 11
        Me.chkUpdateBin.Text = "Uppdater lisensfil"
        Me.chkUpdateBin.UseVisualStyleBackColor = False
        '
        'txtServer
        '
        Me.txtServer.AcceptsReturn = True
        Me.txtServer.BackColor = System.Drawing.SystemColors.Window
        Me.txtServer.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtServer.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtServer.Location = New System.Drawing.Point(79, 14)
        Me.txtServer.MaxLength = 0
        Me.txtServer.Name = "txtServer"
        Me.txtServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtServer.Size = New System.Drawing.Size(201, 20)
        Me.txtServer.TabIndex = 1
        '
        'txtUID
        '
        Me.txtUID.AcceptsReturn = True
        Me.txtUID.BackColor = System.Drawing.SystemColors.Window
        Me.txtUID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUID.Location = New System.Drawing.Point(79, 40)
        Me.txtUID.MaxLength = 0
        Me.txtUID.Name = "txtUID"
        Me.txtUID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUID.Size = New System.Drawing.Size(201, 20)
        Me.txtUID.TabIndex = 3
        '
        'txtPWD
        '
        Me.txtPWD.AcceptsReturn = True
        Me.txtPWD.BackColor = System.Drawing.SystemColors.Window
        Me.txtPWD.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPWD.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPWD.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPWD.Location = New System.Drawing.Point(79, 65)
        Me.txtPWD.MaxLength = 0
        Me.txtPWD.Name = "txtPWD"
        Me.txtPWD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPWD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPWD.Size = New System.Drawing.Size(201, 20)
        Me.txtPWD.TabIndex = 5
        '
        'lblDatabase
        '
        Me.lblDatabase.BackColor = System.Drawing.Color.Transparent
        Me.lblDatabase.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDatabase.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDatabase.Location = New System.Drawing.Point(6, 124)
        Me.lblDatabase.Name = "lblDatabase"
        Me.lblDatabase.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDatabase.Size = New System.Drawing.Size(57, 17)
        Me.lblDatabase.TabIndex = 7
        Me.lblDatabase.Text = "Database:"
        '
        'lblPWD
        '
        Me.lblPWD.BackColor = System.Drawing.Color.Transparent
        Me.lblPWD.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPWD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPWD.Location = New System.Drawing.Point(6, 65)
        Me.lblPWD.Name = "lblPWD"
        Me.lblPWD.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPWD.Size = New System.Drawing.Size(57, 17)
        Me.lblPWD.TabIndex = 4
        Me.lblPWD.Text = "Passord:"
        '
        'lblServer
        '
        Me.lblServer.AutoSize = True
        Me.lblServer.BackColor = System.Drawing.Color.Transparent
        Me.lblServer.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblServer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblServer.Location = New System.Drawing.Point(6, 14)
        Me.lblServer.Name = "lblServer"
        Me.lblServer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblServer.Size = New System.Drawing.Size(41, 13)
        Me.lblServer.TabIndex = 0
        Me.lblServer.Text = "&Server:"
        '
        '_lblUsername_4
        '
        Me._lblUsername_4.AutoSize = True
        Me._lblUsername_4.BackColor = System.Drawing.Color.Transparent
        Me._lblUsername_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblUsername_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsername.SetIndex(Me._lblUsername_4, CType(4, Short))
        Me._lblUsername_4.Location = New System.Drawing.Point(6, 40)
        Me._lblUsername_4.Name = "_lblUsername_4"
        Me._lblUsername_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblUsername_4.Size = New System.Drawing.Size(65, 13)
        Me._lblUsername_4.TabIndex = 2
        Me._lblUsername_4.Text = "Brukernavn:"
        '
        'cmdOptions
        '
        Me.cmdOptions.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOptions.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOptions.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOptions.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOptions.Location = New System.Drawing.Point(142, 248)
        Me.cmdOptions.Name = "cmdOptions"
        Me.cmdOptions.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOptions.Size = New System.Drawing.Size(85, 23)
        Me.cmdOptions.TabIndex = 13
        Me.cmdOptions.Text = "&Vis opsjoner"
        Me.cmdOptions.UseVisualStyleBackColor = False
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.cboDatabase)
        Me.UiGroupBox1.Controls.Add(Me.cmdConnect)
        Me.UiGroupBox1.Controls.Add(Me.cmdOptions)
        Me.UiGroupBox1.Controls.Add(Me.lblDatabase)
        Me.UiGroupBox1.Controls.Add(Me.chkUpdateBin)
        Me.UiGroupBox1.Controls.Add(Me.cmdCancel)
        Me.UiGroupBox1.Controls.Add(Me.cmdOK)
        Me.UiGroupBox1.Controls.Add(Me.lblServer)
        Me.UiGroupBox1.Controls.Add(Me.txtServer)
        Me.UiGroupBox1.Controls.Add(Me.txtPWD)
        Me.UiGroupBox1.Controls.Add(Me.txtUID)
        Me.UiGroupBox1.Controls.Add(Me._lblUsername_4)
        Me.UiGroupBox1.Controls.Add(Me.lblPWD)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(290, 198)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cboDatabase
        '
        Me.cboDatabase.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboDatabase.Location = New System.Drawing.Point(79, 120)
        Me.cboDatabase.Name = "cboDatabase"
        Me.cboDatabase.Size = New System.Drawing.Size(201, 20)
        Me.cboDatabase.Sorted = True
        Me.cboDatabase.TabIndex = 8
        Me.cboDatabase.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdConnect
        '
        Me.cmdConnect.Location = New System.Drawing.Point(200, 91)
        Me.cmdConnect.Name = "cmdConnect"
        Me.cmdConnect.Size = New System.Drawing.Size(80, 24)
        Me.cmdConnect.TabIndex = 6
        Me.cmdConnect.Text = "&Koble til"
        Me.cmdConnect.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(200, 148)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 24)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "&Avbryt"
        Me.cmdCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(114, 148)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 24)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'frmOLEDBLogin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(290, 198)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOLEDBLogin"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SQL Pålogging"
        CType(Me.fraStep3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.lblUsername, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents cmdOptions As System.Windows.Forms.Button
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdConnect As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents cboDatabase As Janus.Windows.EditControls.UIComboBox
#End Region 
End Class
