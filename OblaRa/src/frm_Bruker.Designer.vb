<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Bruker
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Bruker))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cpTimebok = New Janus.Windows.EditControls.UIColorPicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtFNavn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtENavn = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtStilling = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtEpost = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtPassord = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtGjentaPassord = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.txtGmlPassord = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox()
        Me.btnClose = New Janus.Windows.EditControls.UIButton()
        Me.btnOK = New Janus.Windows.EditControls.UIButton()
        Me.chkAktiv = New Janus.Windows.EditControls.UICheckBox()
        Me.chkSuper = New Janus.Windows.EditControls.UICheckBox()
        Me.chkGrafikk = New Janus.Windows.EditControls.UICheckBox()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Fornavn"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(3, 87)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Stilling"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(3, 126)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "E-post"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Passord"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(145, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(78, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Gjenta passord"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(3, 243)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Timebok farge"
        '
        'cpTimebok
        '
        Me.cpTimebok.AutomaticButtonText = "Automatisk"
        Me.cpTimebok.Location = New System.Drawing.Point(6, 259)
        Me.cpTimebok.MoreColorsButtonText = "Flere farger..."
        Me.cpTimebok.Name = "cpTimebok"
        Me.cpTimebok.Size = New System.Drawing.Size(152, 149)
        Me.cpTimebok.TabIndex = 15
        Me.cpTimebok.TabStop = False
        Me.cpTimebok.Text = "UiColorPicker1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(3, 204)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(135, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Gammelt passord ved bytte"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(3, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(53, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Etternavn"
        '
        'txtFNavn
        '
        Me.txtFNavn.Location = New System.Drawing.Point(6, 25)
        Me.txtFNavn.Name = "txtFNavn"
        Me.txtFNavn.Size = New System.Drawing.Size(265, 20)
        Me.txtFNavn.TabIndex = 1
        '
        'txtENavn
        '
        Me.txtENavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtENavn.Location = New System.Drawing.Point(6, 64)
        Me.txtENavn.Name = "txtENavn"
        Me.txtENavn.Size = New System.Drawing.Size(265, 20)
        Me.txtENavn.TabIndex = 3
        '
        'txtStilling
        '
        Me.txtStilling.Location = New System.Drawing.Point(6, 103)
        Me.txtStilling.Name = "txtStilling"
        Me.txtStilling.Size = New System.Drawing.Size(265, 20)
        Me.txtStilling.TabIndex = 5
        '
        'txtEpost
        '
        Me.txtEpost.Location = New System.Drawing.Point(6, 142)
        Me.txtEpost.Name = "txtEpost"
        Me.txtEpost.Size = New System.Drawing.Size(265, 20)
        Me.txtEpost.TabIndex = 7
        '
        'txtPassord
        '
        Me.txtPassord.Location = New System.Drawing.Point(6, 181)
        Me.txtPassord.Name = "txtPassord"
        Me.txtPassord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassord.Size = New System.Drawing.Size(132, 20)
        Me.txtPassord.TabIndex = 9
        '
        'txtGjentaPassord
        '
        Me.txtGjentaPassord.Location = New System.Drawing.Point(148, 181)
        Me.txtGjentaPassord.Name = "txtGjentaPassord"
        Me.txtGjentaPassord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGjentaPassord.Size = New System.Drawing.Size(123, 20)
        Me.txtGjentaPassord.TabIndex = 11
        '
        'txtGmlPassord
        '
        Me.txtGmlPassord.Location = New System.Drawing.Point(6, 220)
        Me.txtGmlPassord.Name = "txtGmlPassord"
        Me.txtGmlPassord.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtGmlPassord.Size = New System.Drawing.Size(132, 20)
        Me.txtGmlPassord.TabIndex = 13
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.chkGrafikk)
        Me.UiGroupBox1.Controls.Add(Me.chkSuper)
        Me.UiGroupBox1.Controls.Add(Me.chkAktiv)
        Me.UiGroupBox1.Controls.Add(Me.btnClose)
        Me.UiGroupBox1.Controls.Add(Me.btnOK)
        Me.UiGroupBox1.Controls.Add(Me.Label1)
        Me.UiGroupBox1.Controls.Add(Me.txtGmlPassord)
        Me.UiGroupBox1.Controls.Add(Me.Label2)
        Me.UiGroupBox1.Controls.Add(Me.txtGjentaPassord)
        Me.UiGroupBox1.Controls.Add(Me.Label3)
        Me.UiGroupBox1.Controls.Add(Me.txtPassord)
        Me.UiGroupBox1.Controls.Add(Me.Label4)
        Me.UiGroupBox1.Controls.Add(Me.txtEpost)
        Me.UiGroupBox1.Controls.Add(Me.Label5)
        Me.UiGroupBox1.Controls.Add(Me.txtStilling)
        Me.UiGroupBox1.Controls.Add(Me.txtENavn)
        Me.UiGroupBox1.Controls.Add(Me.txtFNavn)
        Me.UiGroupBox1.Controls.Add(Me.Label8)
        Me.UiGroupBox1.Controls.Add(Me.Label7)
        Me.UiGroupBox1.Controls.Add(Me.Label6)
        Me.UiGroupBox1.Controls.Add(Me.cpTimebok)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.None
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(279, 502)
        Me.UiGroupBox1.TabIndex = 20
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(196, 468)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "&Avbryt"
        Me.btnClose.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(115, 468)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.TabIndex = 20
        Me.btnOK.Text = "&OK"
        Me.btnOK.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkAktiv
        '
        Me.chkAktiv.BackColor = System.Drawing.Color.Transparent
        Me.chkAktiv.Location = New System.Drawing.Point(6, 414)
        Me.chkAktiv.Name = "chkAktiv"
        Me.chkAktiv.Size = New System.Drawing.Size(104, 20)
        Me.chkAktiv.TabIndex = 22
        Me.chkAktiv.Text = "Aktiv"
        Me.chkAktiv.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkSuper
        '
        Me.chkSuper.BackColor = System.Drawing.Color.Transparent
        Me.chkSuper.Location = New System.Drawing.Point(119, 414)
        Me.chkSuper.Name = "chkSuper"
        Me.chkSuper.Size = New System.Drawing.Size(104, 20)
        Me.chkSuper.TabIndex = 23
        Me.chkSuper.Text = "Superbruker"
        Me.chkSuper.Visible = False
        Me.chkSuper.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'chkGrafikk
        '
        Me.chkGrafikk.BackColor = System.Drawing.Color.Transparent
        Me.chkGrafikk.Location = New System.Drawing.Point(6, 440)
        Me.chkGrafikk.Name = "chkGrafikk"
        Me.chkGrafikk.Size = New System.Drawing.Size(152, 20)
        Me.chkGrafikk.TabIndex = 24
        Me.chkGrafikk.Text = "Bruk tanngrafikk i ordre"
        Me.chkGrafikk.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'frm_Bruker
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(279, 502)
        Me.Controls.Add(Me.UiGroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Bruker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Endre Bruker"
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cpTimebok As Janus.Windows.EditControls.UIColorPicker
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtFNavn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtENavn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtStilling As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtEpost As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtPassord As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtGjentaPassord As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtGmlPassord As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents btnClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents btnOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents chkGrafikk As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkSuper As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkAktiv As Janus.Windows.EditControls.UICheckBox
End Class
