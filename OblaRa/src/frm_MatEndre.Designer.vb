<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_MatEndre
	Inherits System.Windows.Forms.Form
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
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_MatEndre))
        Me.txtTekst = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtRabatt = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtHon = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtPris = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.txtAntall = New Janus.Windows.GridEX.EditControls.NumericEditBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtFarge = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtBatch = New Janus.Windows.GridEX.EditControls.EditBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtBatchID = New System.Windows.Forms.TextBox()
        Me.btnAddBatch = New Janus.Windows.EditControls.UIButton()
        Me.SuspendLayout()
        '
        'txtTekst
        '
        Me.txtTekst.AcceptsReturn = True
        Me.txtTekst.BackColor = System.Drawing.SystemColors.Window
        Me.txtTekst.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtTekst.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtTekst.Location = New System.Drawing.Point(7, 32)
        Me.txtTekst.MaxLength = 100
        Me.txtTekst.Name = "txtTekst"
        Me.txtTekst.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtTekst.Size = New System.Drawing.Size(195, 20)
        Me.txtTekst.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(5, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(81, 17)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Beskrivelse"
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
        Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdClose.Location = New System.Drawing.Point(323, 103)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdClose.Size = New System.Drawing.Size(65, 25)
        Me.cmdClose.TabIndex = 15
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
        Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdOK.Location = New System.Drawing.Point(251, 103)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdOK.Size = New System.Drawing.Size(65, 25)
        Me.cmdOK.TabIndex = 14
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'txtRabatt
        '
        Me.txtRabatt.Location = New System.Drawing.Point(208, 77)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.Size = New System.Drawing.Size(56, 20)
        Me.txtRabatt.TabIndex = 11
        Me.txtRabatt.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(206, 61)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Rab. %:"
        '
        'txtHon
        '
        Me.txtHon.Location = New System.Drawing.Point(270, 77)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.ReadOnly = True
        Me.txtHon.Size = New System.Drawing.Size(93, 20)
        Me.txtHon.TabIndex = 13
        Me.txtHon.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtPris
        '
        Me.txtPris.Location = New System.Drawing.Point(109, 77)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.Size = New System.Drawing.Size(93, 20)
        Me.txtPris.TabIndex = 9
        Me.txtPris.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtAntall
        '
        Me.txtAntall.Location = New System.Drawing.Point(7, 77)
        Me.txtAntall.Name = "txtAntall"
        Me.txtAntall.Size = New System.Drawing.Size(93, 20)
        Me.txtAntall.TabIndex = 7
        Me.txtAntall.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(268, 61)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(31, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Sum:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(107, 61)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "Pris:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(5, 61)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Antall/mengde:"
        '
        'txtFarge
        '
        Me.txtFarge.AcceptsReturn = True
        Me.txtFarge.BackColor = System.Drawing.SystemColors.Window
        Me.txtFarge.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtFarge.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtFarge.Location = New System.Drawing.Point(209, 32)
        Me.txtFarge.MaxLength = 5
        Me.txtFarge.Name = "txtFarge"
        Me.txtFarge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtFarge.Size = New System.Drawing.Size(55, 20)
        Me.txtFarge.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.Control
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(207, 12)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(57, 17)
        Me.Label5.TabIndex = 2
        Me.Label5.Text = "Farge"
        '
        'txtBatch
        '
        Me.txtBatch.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.CustomControl
        Me.txtBatch.Location = New System.Drawing.Point(271, 32)
        Me.txtBatch.MaxLength = 20
        Me.txtBatch.Name = "txtBatch"
        Me.txtBatch.ReadOnly = True
        Me.txtBatch.Size = New System.Drawing.Size(92, 20)
        Me.txtBatch.TabIndex = 5
        Me.txtBatch.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Control
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(270, 12)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(57, 17)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Batch"
        '
        'txtBatchID
        '
        Me.txtBatchID.AcceptsReturn = True
        Me.txtBatchID.BackColor = System.Drawing.SystemColors.Window
        Me.txtBatchID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBatchID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtBatchID.Location = New System.Drawing.Point(110, 108)
        Me.txtBatchID.MaxLength = 5
        Me.txtBatchID.Name = "txtBatchID"
        Me.txtBatchID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtBatchID.Size = New System.Drawing.Size(55, 20)
        Me.txtBatchID.TabIndex = 16
        Me.txtBatchID.Text = "0"
        Me.txtBatchID.Visible = False
        '
        'btnAddBatch
        '
        Me.btnAddBatch.Image = CType(resources.GetObject("btnAddBatch.Image"), System.Drawing.Image)
        Me.btnAddBatch.ImageHorizontalAlignment = Janus.Windows.EditControls.ImageHorizontalAlignment.Far
        Me.btnAddBatch.ImageSize = New System.Drawing.Size(15, 15)
        Me.btnAddBatch.Location = New System.Drawing.Point(368, 32)
        Me.btnAddBatch.Name = "btnAddBatch"
        Me.btnAddBatch.Size = New System.Drawing.Size(20, 20)
        Me.btnAddBatch.TabIndex = 17
        Me.btnAddBatch.ToolTipText = "Ny 'engangs' batch"
        '
        'frm_MatEndre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(394, 136)
        Me.Controls.Add(Me.btnAddBatch)
        Me.Controls.Add(Me.txtBatchID)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtBatch)
        Me.Controls.Add(Me.txtFarge)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtRabatt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtHon)
        Me.Controls.Add(Me.txtPris)
        Me.Controls.Add(Me.txtAntall)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.txtTekst)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_MatEndre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Endre materiale"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents txtTekst As System.Windows.Forms.TextBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtRabatt As Janus.Windows.GridEX.EditControls.NumericEditBox
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents txtHon As Janus.Windows.GridEX.EditControls.NumericEditBox
	Friend WithEvents txtPris As Janus.Windows.GridEX.EditControls.NumericEditBox
	Friend WithEvents txtAntall As Janus.Windows.GridEX.EditControls.NumericEditBox
	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label4 As System.Windows.Forms.Label
	Friend WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents txtFarge As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Friend WithEvents txtBatch As Janus.Windows.GridEX.EditControls.EditBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	Public WithEvents txtBatchID As System.Windows.Forms.TextBox
    Friend WithEvents btnAddBatch As Janus.Windows.EditControls.UIButton
#End Region
End Class
