<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_ProduktNotaEndre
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_ProduktNotaEndre))
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtVareNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtBesk = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAntall = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPris = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtHon = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.cmdOK = New Janus.Windows.EditControls.UIButton
        Me.cmdCancel = New Janus.Windows.EditControls.UIButton
        Me.txtID = New System.Windows.Forms.TextBox
        Me.cmdMDelete = New Janus.Windows.EditControls.UIButton
        Me.cmdMEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdMNew = New Janus.Windows.EditControls.UIButton
        Me.Grid = New AxGridEX20.AxGridEX
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRabatt = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkProduktPris = New System.Windows.Forms.CheckBox
        Me.chkMva = New System.Windows.Forms.CheckBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(44, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Varenr.:"
        '
        'txtVareNr
        '
        Me.txtVareNr.Location = New System.Drawing.Point(12, 25)
        Me.txtVareNr.Name = "txtVareNr"
        Me.txtVareNr.Size = New System.Drawing.Size(93, 20)
        Me.txtVareNr.TabIndex = 1
        Me.txtVareNr.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'txtBesk
        '
        Me.txtBesk.Location = New System.Drawing.Point(111, 25)
        Me.txtBesk.Name = "txtBesk"
        Me.txtBesk.Size = New System.Drawing.Size(285, 20)
        Me.txtBesk.TabIndex = 3
        Me.txtBesk.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(111, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Beskrivelse:"
        '
        'txtAntall
        '
        Me.txtAntall.Location = New System.Drawing.Point(12, 68)
        Me.txtAntall.Name = "txtAntall"
        Me.txtAntall.Size = New System.Drawing.Size(93, 20)
        Me.txtAntall.TabIndex = 5
        Me.txtAntall.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(36, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Antall:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(112, 52)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(27, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Pris:"
        '
        'txtPris
        '
        Me.txtPris.Location = New System.Drawing.Point(114, 68)
        Me.txtPris.Name = "txtPris"
        Me.txtPris.Size = New System.Drawing.Size(93, 20)
        Me.txtPris.TabIndex = 7
        Me.txtPris.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(273, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Sum:"
        '
        'txtHon
        '
        Me.txtHon.Location = New System.Drawing.Point(275, 68)
        Me.txtHon.Name = "txtHon"
        Me.txtHon.ReadOnly = True
        Me.txtHon.Size = New System.Drawing.Size(93, 20)
        Me.txtHon.TabIndex = 11
        Me.txtHon.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(547, 287)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 19
        Me.cmdOK.Text = "&OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(628, 287)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "&Avbryt"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(628, 203)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(75, 20)
        Me.txtID.TabIndex = 18
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'cmdMDelete
        '
        Me.cmdMDelete.Location = New System.Drawing.Point(628, 174)
        Me.cmdMDelete.Name = "cmdMDelete"
        Me.cmdMDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdMDelete.TabIndex = 17
        Me.cmdMDelete.Text = "Slett"
        '
        'cmdMEdit
        '
        Me.cmdMEdit.Location = New System.Drawing.Point(628, 145)
        Me.cmdMEdit.Name = "cmdMEdit"
        Me.cmdMEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdMEdit.TabIndex = 16
        Me.cmdMEdit.Text = "Endre"
        '
        'cmdMNew
        '
        Me.cmdMNew.Location = New System.Drawing.Point(628, 116)
        Me.cmdMNew.Name = "cmdMNew"
        Me.cmdMNew.Size = New System.Drawing.Size(75, 23)
        Me.cmdMNew.TabIndex = 15
        Me.cmdMNew.Text = "Legg til"
        '
        'Grid
        '
        Me.Grid.Enabled = True
        Me.Grid.Location = New System.Drawing.Point(12, 116)
        Me.Grid.Name = "Grid"
        Me.Grid.OcxState = CType(resources.GetObject("Grid.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Grid.Size = New System.Drawing.Size(610, 165)
        Me.Grid.TabIndex = 14
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Materialer:"
        '
        'txtRabatt
        '
        Me.txtRabatt.Location = New System.Drawing.Point(213, 68)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.Size = New System.Drawing.Size(56, 20)
        Me.txtRabatt.TabIndex = 9
        Me.txtRabatt.TextAlignment = Janus.Windows.GridEX.TextAlignment.Near
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(211, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Rab. %:"
        '
        'chkProduktPris
        '
        Me.chkProduktPris.AutoSize = True
        Me.chkProduktPris.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkProduktPris.Checked = True
        Me.chkProduktPris.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkProduktPris.Location = New System.Drawing.Point(609, 68)
        Me.chkProduktPris.Name = "chkProduktPris"
        Me.chkProduktPris.Size = New System.Drawing.Size(94, 17)
        Me.chkProduktPris.TabIndex = 20
        Me.chkProduktPris.Text = "Bruk egen pris"
        Me.ToolTip1.SetToolTip(Me.chkProduktPris, "Her velges det om det skal brukes prisen satt på produktet" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "eller bruke summen av materialene " & _
                "som pris.")
        Me.chkProduktPris.UseVisualStyleBackColor = True
        '
        'chkMva
        '
        Me.chkMva.AutoSize = True
        Me.chkMva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkMva.Checked = True
        Me.chkMva.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkMva.Location = New System.Drawing.Point(654, 5)
        Me.chkMva.Name = "chkMva"
        Me.chkMva.Size = New System.Drawing.Size(47, 17)
        Me.chkMva.TabIndex = 21
        Me.chkMva.Text = "Mva"
        Me.chkMva.UseVisualStyleBackColor = True
        Me.chkMva.Visible = False
        '
        'frm_ProduktNotaEndre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(713, 322)
        Me.Controls.Add(Me.chkMva)
        Me.Controls.Add(Me.chkProduktPris)
        Me.Controls.Add(Me.txtRabatt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtHon)
        Me.Controls.Add(Me.txtPris)
        Me.Controls.Add(Me.txtAntall)
        Me.Controls.Add(Me.Grid)
        Me.Controls.Add(Me.txtID)
        Me.Controls.Add(Me.cmdMDelete)
        Me.Controls.Add(Me.cmdMEdit)
        Me.Controls.Add(Me.cmdMNew)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtBesk)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtVareNr)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frm_ProduktNotaEndre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Endre produkt"
        CType(Me.Grid, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtVareNr As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtBesk As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtAntall As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPris As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtHon As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents cmdMDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdMEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdMNew As Janus.Windows.EditControls.UIButton
    Friend WithEvents Grid As AxGridEX20.AxGridEX
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtRabatt As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkProduktPris As System.Windows.Forms.CheckBox
    Friend WithEvents chkMva As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
