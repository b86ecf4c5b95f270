<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Import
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

    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents cmdImport As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents txtFirma As System.Windows.Forms.TextBox
    Public WithEvents txtID As System.Windows.Forms.TextBox
    Public WithEvents lblID As System.Windows.Forms.Label
    Public WithEvents lblFirma2 As System.Windows.Forms.Label
    Public WithEvents txtArb As System.Windows.Forms.TextBox
    Public WithEvents txtFDato As System.Windows.Forms.TextBox
    Public WithEvents txtPasNavn As System.Windows.Forms.TextBox
    Public WithEvents txtRID As System.Windows.Forms.TextBox
    Public WithEvents lblArb As System.Windows.Forms.Label
    Public WithEvents lblFodt As System.Windows.Forms.Label
    Public WithEvents lblPasient As System.Windows.Forms.Label
    Public WithEvents lblRID As System.Windows.Forms.Label
    Public WithEvents lblFirma As System.Windows.Forms.Label
    Public WithEvents fraInnhold As System.Windows.Forms.GroupBox
    Public CommonDialog1Open As System.Windows.Forms.OpenFileDialog
    Public CommonDialog1Save As System.Windows.Forms.SaveFileDialog
    Public WithEvents lblImport As System.Windows.Forms.Label
    Public WithEvents lblVelgFil As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Import))
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdImport = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.txtFirma = New System.Windows.Forms.TextBox
        Me.fraInnhold = New System.Windows.Forms.GroupBox
        Me.chkNy = New System.Windows.Forms.CheckBox
        Me.txtID = New System.Windows.Forms.TextBox
        Me.txtFirma2 = New Janus.Windows.GridEX.EditControls.EditBox
        Me.lblID = New System.Windows.Forms.Label
        Me.lblFirma2 = New System.Windows.Forms.Label
        Me.txtArb = New System.Windows.Forms.TextBox
        Me.txtFDato = New System.Windows.Forms.TextBox
        Me.txtPasNavn = New System.Windows.Forms.TextBox
        Me.txtRID = New System.Windows.Forms.TextBox
        Me.lblArb = New System.Windows.Forms.Label
        Me.lblFodt = New System.Windows.Forms.Label
        Me.lblPasient = New System.Windows.Forms.Label
        Me.lblRID = New System.Windows.Forms.Label
        Me.lblFirma = New System.Windows.Forms.Label
        Me.CommonDialog1Open = New System.Windows.Forms.OpenFileDialog
        Me.CommonDialog1Save = New System.Windows.Forms.SaveFileDialog
        Me.lblImport = New System.Windows.Forms.Label
        Me.lblVelgFil = New System.Windows.Forms.Label
        Me.txtFilnavn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.frmKunde = New System.Windows.Forms.GroupBox
        Me.fraInnhold.SuspendLayout()
        Me.frmKunde.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdImport.Enabled = False
        Me.cmdImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdImport.Location = New System.Drawing.Point(16, 344)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdImport.Size = New System.Drawing.Size(65, 25)
        Me.cmdImport.TabIndex = 4
        Me.cmdImport.Text = "&Importer"
        Me.cmdImport.UseVisualStyleBackColor = False
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(392, 344)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "&Lukk"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'txtFirma
        '
        Me.txtFirma.AcceptsReturn = True
        Me.txtFirma.BackColor = System.Drawing.SystemColors.Window
        Me.txtFirma.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFirma.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFirma.Location = New System.Drawing.Point(16, 88)
        Me.txtFirma.MaxLength = 0
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.ReadOnly = True
        Me.txtFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFirma.Size = New System.Drawing.Size(209, 20)
        Me.txtFirma.TabIndex = 3
        '
        'fraInnhold
        '
        Me.fraInnhold.BackColor = System.Drawing.SystemColors.Control
        Me.fraInnhold.Controls.Add(Me.frmKunde)
        Me.fraInnhold.Controls.Add(Me.txtArb)
        Me.fraInnhold.Controls.Add(Me.txtFDato)
        Me.fraInnhold.Controls.Add(Me.txtPasNavn)
        Me.fraInnhold.Controls.Add(Me.txtRID)
        Me.fraInnhold.Controls.Add(Me.lblArb)
        Me.fraInnhold.Controls.Add(Me.lblFodt)
        Me.fraInnhold.Controls.Add(Me.lblPasient)
        Me.fraInnhold.Controls.Add(Me.lblRID)
        Me.fraInnhold.Controls.Add(Me.lblFirma)
        Me.fraInnhold.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraInnhold.Location = New System.Drawing.Point(8, 56)
        Me.fraInnhold.Name = "fraInnhold"
        Me.fraInnhold.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraInnhold.Size = New System.Drawing.Size(457, 281)
        Me.fraInnhold.TabIndex = 2
        Me.fraInnhold.TabStop = False
        Me.fraInnhold.Text = "Filen inneholder følgende data"
        '
        'chkNy
        '
        Me.chkNy.AutoSize = True
        Me.chkNy.Location = New System.Drawing.Point(210, 39)
        Me.chkNy.Name = "chkNy"
        Me.chkNy.Size = New System.Drawing.Size(72, 17)
        Me.chkNy.TabIndex = 13
        Me.chkNy.Text = "Ny kunde"
        Me.chkNy.UseVisualStyleBackColor = True
        '
        'txtID
        '
        Me.txtID.AcceptsReturn = True
        Me.txtID.BackColor = System.Drawing.SystemColors.Window
        Me.txtID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtID.Location = New System.Drawing.Point(366, 36)
        Me.txtID.MaxLength = 0
        Me.txtID.Name = "txtID"
        Me.txtID.ReadOnly = True
        Me.txtID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtID.Size = New System.Drawing.Size(65, 20)
        Me.txtID.TabIndex = 12
        Me.txtID.Visible = False
        '
        'txtFirma2
        '
        Me.txtFirma2.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtFirma2.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtFirma2.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtFirma2.Location = New System.Drawing.Point(6, 36)
        Me.txtFirma2.Name = "txtFirma2"
        Me.txtFirma2.Size = New System.Drawing.Size(198, 20)
        Me.txtFirma2.TabIndex = 10
        Me.txtFirma2.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'lblID
        '
        Me.lblID.BackColor = System.Drawing.SystemColors.Control
        Me.lblID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblID.Location = New System.Drawing.Point(363, 16)
        Me.lblID.Name = "lblID"
        Me.lblID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblID.Size = New System.Drawing.Size(57, 17)
        Me.lblID.TabIndex = 1
        Me.lblID.Text = "ID"
        Me.lblID.Visible = False
        '
        'lblFirma2
        '
        Me.lblFirma2.BackColor = System.Drawing.SystemColors.Control
        Me.lblFirma2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirma2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirma2.Location = New System.Drawing.Point(6, 16)
        Me.lblFirma2.Name = "lblFirma2"
        Me.lblFirma2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirma2.Size = New System.Drawing.Size(57, 17)
        Me.lblFirma2.TabIndex = 0
        Me.lblFirma2.Text = "Firma"
        '
        'txtArb
        '
        Me.txtArb.AcceptsReturn = True
        Me.txtArb.BackColor = System.Drawing.SystemColors.Window
        Me.txtArb.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtArb.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtArb.Location = New System.Drawing.Point(8, 112)
        Me.txtArb.MaxLength = 0
        Me.txtArb.Multiline = True
        Me.txtArb.Name = "txtArb"
        Me.txtArb.ReadOnly = True
        Me.txtArb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtArb.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtArb.Size = New System.Drawing.Size(441, 81)
        Me.txtArb.TabIndex = 8
        '
        'txtFDato
        '
        Me.txtFDato.AcceptsReturn = True
        Me.txtFDato.BackColor = System.Drawing.SystemColors.Window
        Me.txtFDato.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFDato.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFDato.Location = New System.Drawing.Point(224, 72)
        Me.txtFDato.MaxLength = 0
        Me.txtFDato.Name = "txtFDato"
        Me.txtFDato.ReadOnly = True
        Me.txtFDato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFDato.Size = New System.Drawing.Size(65, 20)
        Me.txtFDato.TabIndex = 6
        '
        'txtPasNavn
        '
        Me.txtPasNavn.AcceptsReturn = True
        Me.txtPasNavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtPasNavn.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPasNavn.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPasNavn.Location = New System.Drawing.Point(8, 72)
        Me.txtPasNavn.MaxLength = 0
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.ReadOnly = True
        Me.txtPasNavn.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPasNavn.Size = New System.Drawing.Size(209, 20)
        Me.txtPasNavn.TabIndex = 4
        '
        'txtRID
        '
        Me.txtRID.AcceptsReturn = True
        Me.txtRID.BackColor = System.Drawing.SystemColors.Window
        Me.txtRID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtRID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtRID.Location = New System.Drawing.Point(224, 32)
        Me.txtRID.MaxLength = 0
        Me.txtRID.Name = "txtRID"
        Me.txtRID.ReadOnly = True
        Me.txtRID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtRID.Size = New System.Drawing.Size(65, 20)
        Me.txtRID.TabIndex = 2
        Me.txtRID.Visible = False
        '
        'lblArb
        '
        Me.lblArb.BackColor = System.Drawing.SystemColors.Control
        Me.lblArb.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblArb.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblArb.Location = New System.Drawing.Point(8, 96)
        Me.lblArb.Name = "lblArb"
        Me.lblArb.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblArb.Size = New System.Drawing.Size(113, 17)
        Me.lblArb.TabIndex = 7
        Me.lblArb.Text = "Arbeidsbeskrivelse"
        '
        'lblFodt
        '
        Me.lblFodt.BackColor = System.Drawing.SystemColors.Control
        Me.lblFodt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFodt.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFodt.Location = New System.Drawing.Point(224, 56)
        Me.lblFodt.Name = "lblFodt"
        Me.lblFodt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFodt.Size = New System.Drawing.Size(57, 17)
        Me.lblFodt.TabIndex = 5
        Me.lblFodt.Text = "Født"
        '
        'lblPasient
        '
        Me.lblPasient.BackColor = System.Drawing.SystemColors.Control
        Me.lblPasient.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPasient.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblPasient.Location = New System.Drawing.Point(8, 56)
        Me.lblPasient.Name = "lblPasient"
        Me.lblPasient.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPasient.Size = New System.Drawing.Size(49, 17)
        Me.lblPasient.TabIndex = 3
        Me.lblPasient.Text = "Pasient"
        '
        'lblRID
        '
        Me.lblRID.BackColor = System.Drawing.SystemColors.Control
        Me.lblRID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRID.Location = New System.Drawing.Point(224, 16)
        Me.lblRID.Name = "lblRID"
        Me.lblRID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRID.Size = New System.Drawing.Size(57, 17)
        Me.lblRID.TabIndex = 1
        Me.lblRID.Text = "RID"
        Me.lblRID.Visible = False
        '
        'lblFirma
        '
        Me.lblFirma.BackColor = System.Drawing.SystemColors.Control
        Me.lblFirma.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblFirma.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblFirma.Location = New System.Drawing.Point(8, 16)
        Me.lblFirma.Name = "lblFirma"
        Me.lblFirma.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblFirma.Size = New System.Drawing.Size(57, 17)
        Me.lblFirma.TabIndex = 0
        Me.lblFirma.Text = "Firma"
        '
        'lblImport
        '
        Me.lblImport.BackColor = System.Drawing.SystemColors.Control
        Me.lblImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblImport.ForeColor = System.Drawing.SystemColors.Highlight
        Me.lblImport.Location = New System.Drawing.Point(88, 344)
        Me.lblImport.Name = "lblImport"
        Me.lblImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblImport.Size = New System.Drawing.Size(297, 25)
        Me.lblImport.TabIndex = 5
        Me.lblImport.Text = "Denne jobb er importert før!"
        Me.lblImport.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblImport.Visible = False
        '
        'lblVelgFil
        '
        Me.lblVelgFil.BackColor = System.Drawing.SystemColors.Control
        Me.lblVelgFil.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblVelgFil.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblVelgFil.Location = New System.Drawing.Point(8, 8)
        Me.lblVelgFil.Name = "lblVelgFil"
        Me.lblVelgFil.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblVelgFil.Size = New System.Drawing.Size(81, 17)
        Me.lblVelgFil.TabIndex = 0
        Me.lblVelgFil.Text = "Velg fil"
        '
        'txtFilnavn
        '
        Me.txtFilnavn.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtFilnavn.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtFilnavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtFilnavn.Location = New System.Drawing.Point(8, 28)
        Me.txtFilnavn.Name = "txtFilnavn"
        Me.txtFilnavn.Size = New System.Drawing.Size(457, 20)
        Me.txtFilnavn.TabIndex = 1
        Me.txtFilnavn.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'frmKunde
        '
        Me.frmKunde.Controls.Add(Me.lblID)
        Me.frmKunde.Controls.Add(Me.chkNy)
        Me.frmKunde.Controls.Add(Me.lblFirma2)
        Me.frmKunde.Controls.Add(Me.txtFirma2)
        Me.frmKunde.Controls.Add(Me.txtID)
        Me.frmKunde.Location = New System.Drawing.Point(8, 199)
        Me.frmKunde.Name = "frmKunde"
        Me.frmKunde.Size = New System.Drawing.Size(441, 70)
        Me.frmKunde.TabIndex = 7
        Me.frmKunde.TabStop = False
        Me.frmKunde.Text = "Kunde det skal importeres til"
        '
        'frm_Import
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(475, 375)
        Me.Controls.Add(Me.txtFilnavn)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtFirma)
        Me.Controls.Add(Me.fraInnhold)
        Me.Controls.Add(Me.lblImport)
        Me.Controls.Add(Me.lblVelgFil)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Location = New System.Drawing.Point(3, 22)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Import"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Importer jobb fra fil"
        Me.fraInnhold.ResumeLayout(False)
        Me.fraInnhold.PerformLayout()
        Me.frmKunde.ResumeLayout(False)
        Me.frmKunde.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtFilnavn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtFirma2 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents chkNy As System.Windows.Forms.CheckBox
    Friend WithEvents frmKunde As System.Windows.Forms.GroupBox
End Class
