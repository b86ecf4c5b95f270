<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_Login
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
	Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
	Public WithEvents _lblLabels_0 As System.Windows.Forms.Label
	Public WithEvents _lblLabels_1 As System.Windows.Forms.Label
	Public WithEvents lblLabels As Microsoft.VisualBasic.Compatibility.VB6.LabelArray
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Login))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog()
        Me._lblLabels_0 = New System.Windows.Forms.Label()
        Me._lblLabels_1 = New System.Windows.Forms.Label()
        Me.lblLabels = New Microsoft.VisualBasic.Compatibility.VB6.LabelArray(Me.components)
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog()
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.cboUserName = New Janus.Windows.EditControls.UIComboBox()
        Me.txtPassword = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.btnPassord = New Janus.Windows.EditControls.UIButton()
        Me.btnBytt = New Janus.Windows.EditControls.UIButton()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.btnCancel = New Janus.Windows.EditControls.UIButton()
        Me.btnTools = New Janus.Windows.EditControls.UIButton()
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        '_lblLabels_0
        '
        Me._lblLabels_0.BackColor = System.Drawing.Color.Transparent
        Me._lblLabels_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_0, CType(0, Short))
        Me._lblLabels_0.Location = New System.Drawing.Point(10, 9)
        Me._lblLabels_0.Name = "_lblLabels_0"
        Me._lblLabels_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_0.Size = New System.Drawing.Size(72, 18)
        Me._lblLabels_0.TabIndex = 0
        Me._lblLabels_0.Text = "&Brukernavn:"
        '
        '_lblLabels_1
        '
        Me._lblLabels_1.BackColor = System.Drawing.Color.Transparent
        Me._lblLabels_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblLabels_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLabels.SetIndex(Me._lblLabels_1, CType(1, Short))
        Me._lblLabels_1.Location = New System.Drawing.Point(10, 34)
        Me._lblLabels_1.Name = "_lblLabels_1"
        Me._lblLabels_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblLabels_1.Size = New System.Drawing.Size(72, 18)
        Me._lblLabels_1.TabIndex = 2
        Me._lblLabels_1.Text = "&Passord:"
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Combo
        Me.UiGroupBox1.Controls.Add(Me.cboUserName)
        Me.UiGroupBox1.Controls.Add(Me.txtPassword)
        Me.UiGroupBox1.Controls.Add(Me.btnPassord)
        Me.UiGroupBox1.Controls.Add(Me._lblLabels_1)
        Me.UiGroupBox1.Controls.Add(Me.btnBytt)
        Me.UiGroupBox1.Controls.Add(Me._lblLabels_0)
        Me.UiGroupBox1.Controls.Add(Me.btnOK)
        Me.UiGroupBox1.Controls.Add(Me.btnCancel)
        Me.UiGroupBox1.Controls.Add(Me.btnTools)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(261, 152)
        Me.UiGroupBox1.TabIndex = 0
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cboUserName
        '
        Me.cboUserName.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboUserName.Location = New System.Drawing.Point(94, 9)
        Me.cboUserName.Name = "cboUserName"
        Me.cboUserName.Size = New System.Drawing.Size(156, 20)
        Me.cboUserName.TabIndex = 1
        Me.cboUserName.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(94, 34)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(156, 20)
        Me.txtPassword.TabIndex = 3
        '
        'btnPassord
        '
        Me.btnPassord.Location = New System.Drawing.Point(13, 126)
        Me.btnPassord.Name = "btnPassord"
        Me.btnPassord.Size = New System.Drawing.Size(237, 23)
        Me.btnPassord.TabIndex = 8
        Me.btnPassord.Text = "Endre passord"
        Me.btnPassord.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnBytt
        '
        Me.btnBytt.Location = New System.Drawing.Point(13, 94)
        Me.btnBytt.Name = "btnBytt"
        Me.btnBytt.Size = New System.Drawing.Size(237, 23)
        Me.btnBytt.TabIndex = 7
        Me.btnBytt.Text = "Endre database"
        Me.btnBytt.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(94, 60)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "&OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(174, 60)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "&Avslutt"
        Me.btnCancel.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'btnTools
        '
        Me.btnTools.Location = New System.Drawing.Point(13, 60)
        Me.btnTools.Name = "btnTools"
        Me.btnTools.Size = New System.Drawing.Size(75, 23)
        Me.btnTools.TabIndex = 6
        Me.btnTools.Text = "&Alternativer"
        Me.btnTools.Visible = False
        Me.btnTools.VisualStyle = Janus.Windows.UI.VisualStyle.Office2010
        '
        'frm_Login
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(261, 152)
        Me.ControlBox = False
        Me.Controls.Add(Me.UiGroupBox1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(189, 232)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Login"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pålogging"
        CType(Me.lblLabels, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
	Friend WithEvents CommonDialog1Save As System.Windows.Forms.SaveFileDialog
	Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
	Friend WithEvents btnTools As Janus.Windows.EditControls.UIButton
	Friend WithEvents btnCancel As Janus.Windows.EditControls.UIButton
	Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
	Friend WithEvents btnBytt As Janus.Windows.EditControls.UIButton
	Friend WithEvents btnPassord As Janus.Windows.EditControls.UIButton
	Friend WithEvents txtPassword As Janus.Windows.GridEX.EditControls.EditBox
	Friend WithEvents cboUserName As Janus.Windows.EditControls.UIComboBox
#End Region 
End Class
