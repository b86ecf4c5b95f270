<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatTann2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Public WithEvents txtID2 As System.Windows.Forms.TextBox
    Public WithEvents cmdDeleteB As System.Windows.Forms.Button
    Public WithEvents cmdEditB As System.Windows.Forms.Button
    Public WithEvents cmdNewB As System.Windows.Forms.Button
    Public WithEvents Frame2 As System.Windows.Forms.GroupBox
    Public WithEvents txtInnhold As System.Windows.Forms.TextBox
    Public WithEvents cboGruppe As System.Windows.Forms.ComboBox
    Public WithEvents txtKode As System.Windows.Forms.TextBox
    Public WithEvents txtTekst As System.Windows.Forms.TextBox
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents txtKostpris As System.Windows.Forms.MaskedTextBox
    Public WithEvents txtPris1 As System.Windows.Forms.MaskedTextBox
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatTann2))
        Me.Frame2 = New System.Windows.Forms.GroupBox
        Me.txtID2 = New System.Windows.Forms.TextBox
        Me.cmdDeleteB = New System.Windows.Forms.Button
        Me.cmdEditB = New System.Windows.Forms.Button
        Me.cmdNewB = New System.Windows.Forms.Button
        Me.GridB = New AxGridEX20.AxGridEX
        Me.txtInnhold = New System.Windows.Forms.TextBox
        Me.cboGruppe = New System.Windows.Forms.ComboBox
        Me.txtKode = New System.Windows.Forms.TextBox
        Me.txtTekst = New System.Windows.Forms.TextBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.txtKostpris = New System.Windows.Forms.MaskedTextBox
        Me.txtPris1 = New System.Windows.Forms.MaskedTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtPris2 = New System.Windows.Forms.MaskedTextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPris3 = New System.Windows.Forms.MaskedTextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Frame2.SuspendLayout()
        CType(Me.GridB, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Frame2
        '
        Me.Frame2.BackColor = System.Drawing.SystemColors.Control
        Me.Frame2.Controls.Add(Me.txtID2)
        Me.Frame2.Controls.Add(Me.cmdDeleteB)
        Me.Frame2.Controls.Add(Me.cmdEditB)
        Me.Frame2.Controls.Add(Me.cmdNewB)
        Me.Frame2.Controls.Add(Me.GridB)
        Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Frame2.Location = New System.Drawing.Point(336, 8)
        Me.Frame2.Name = "Frame2"
        Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Frame2.Size = New System.Drawing.Size(373, 257)
        Me.Frame2.TabIndex = 16
        Me.Frame2.TabStop = False
        Me.Frame2.Text = "Batchbok"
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
        '
        'GridB
        '
        Me.GridB.Enabled = True
        Me.GridB.Location = New System.Drawing.Point(8, 16)
        Me.GridB.Name = "GridB"
        Me.GridB.OcxState = CType(resources.GetObject("GridB.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridB.Size = New System.Drawing.Size(285, 233)
        Me.GridB.TabIndex = 0
        '
        'txtInnhold
        '
        Me.txtInnhold.AcceptsReturn = True
        Me.txtInnhold.BackColor = System.Drawing.SystemColors.Window
        Me.txtInnhold.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtInnhold.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtInnhold.Location = New System.Drawing.Point(96, 88)
        Me.txtInnhold.MaxLength = 100
        Me.txtInnhold.Name = "txtInnhold"
        Me.txtInnhold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtInnhold.Size = New System.Drawing.Size(233, 20)
        Me.txtInnhold.TabIndex = 7
        '
        'cboGruppe
        '
        Me.cboGruppe.BackColor = System.Drawing.SystemColors.Window
        Me.cboGruppe.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboGruppe.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboGruppe.ForeColor = System.Drawing.SystemColors.WindowText
        Me.cboGruppe.Location = New System.Drawing.Point(96, 8)
        Me.cboGruppe.Name = "cboGruppe"
        Me.cboGruppe.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboGruppe.Size = New System.Drawing.Size(137, 21)
        Me.cboGruppe.TabIndex = 1
        '
        'txtKode
        '
        Me.txtKode.AcceptsReturn = True
        Me.txtKode.BackColor = System.Drawing.SystemColors.Window
        Me.txtKode.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtKode.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtKode.Location = New System.Drawing.Point(96, 40)
        Me.txtKode.MaxLength = 0
        Me.txtKode.Name = "txtKode"
        Me.txtKode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtKode.Size = New System.Drawing.Size(81, 20)
        Me.txtKode.TabIndex = 3
        '
        'txtTekst
        '
        Me.txtTekst.AcceptsReturn = True
        Me.txtTekst.BackColor = System.Drawing.SystemColors.Window
        Me.txtTekst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTekst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekst.Location = New System.Drawing.Point(96, 64)
        Me.txtTekst.MaxLength = 100
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTekst.Size = New System.Drawing.Size(233, 20)
        Me.txtTekst.TabIndex = 5
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(636, 271)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 18
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(564, 271)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 17
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtKostpris
        '
        Me.txtKostpris.AllowPromptAsInput = False
        Me.txtKostpris.Location = New System.Drawing.Point(96, 112)
        Me.txtKostpris.Name = "txtKostpris"
        Me.txtKostpris.Size = New System.Drawing.Size(65, 20)
        Me.txtKostpris.TabIndex = 9
        '
        'txtPris1
        '
        Me.txtPris1.AllowPromptAsInput = False
        Me.txtPris1.Location = New System.Drawing.Point(96, 136)
        Me.txtPris1.Name = "txtPris1"
        Me.txtPris1.Size = New System.Drawing.Size(65, 20)
        Me.txtPris1.TabIndex = 11
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(8, 136)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(81, 17)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Pris 1"
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(8, 112)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(81, 17)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Kostpris"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.Control
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(8, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label4.Size = New System.Drawing.Size(81, 17)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Innhold"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(81, 17)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Matr. gruppe"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(81, 17)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Matr. nr."
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(8, 64)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Beskrivelse"
        '
        'txtPris2
        '
        Me.txtPris2.AllowPromptAsInput = False
        Me.txtPris2.Location = New System.Drawing.Point(96, 162)
        Me.txtPris2.Name = "txtPris2"
        Me.txtPris2.Size = New System.Drawing.Size(65, 20)
        Me.txtPris2.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Control
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(8, 162)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(81, 17)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Pris 2"
        '
        'txtPris3
        '
        Me.txtPris3.AllowPromptAsInput = False
        Me.txtPris3.Location = New System.Drawing.Point(96, 188)
        Me.txtPris3.Name = "txtPris3"
        Me.txtPris3.Size = New System.Drawing.Size(65, 20)
        Me.txtPris3.TabIndex = 15
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.Control
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(8, 188)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(81, 17)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Pris 3"
        '
        'frm_MatTann2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(718, 302)
        Me.Controls.Add(Me.txtPris3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtPris2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Frame2)
        Me.Controls.Add(Me.txtInnhold)
        Me.Controls.Add(Me.cboGruppe)
        Me.Controls.Add(Me.txtKode)
        Me.Controls.Add(Me.txtTekst)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtKostpris)
        Me.Controls.Add(Me.txtPris1)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_MatTann2"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Endre materiale"
        Me.Frame2.ResumeLayout(False)
        Me.Frame2.PerformLayout()
        CType(Me.GridB, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents GridB As AxGridEX20.AxGridEX
    Public WithEvents txtPris2 As System.Windows.Forms.MaskedTextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txtPris3 As System.Windows.Forms.MaskedTextBox
    Public WithEvents Label8 As System.Windows.Forms.Label
End Class
