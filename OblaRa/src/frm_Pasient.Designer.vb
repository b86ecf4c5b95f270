<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Pasient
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
      Me.txtSted = New System.Windows.Forms.TextBox
      Me.txtPost = New System.Windows.Forms.TextBox
      Me.txtAdr2 = New System.Windows.Forms.TextBox
      Me.txtAdr1 = New System.Windows.Forms.TextBox
      Me.txtNavn = New System.Windows.Forms.TextBox
      Me.Label2 = New System.Windows.Forms.Label
      Me.Label1 = New System.Windows.Forms.Label
      Me.cmdCancel = New System.Windows.Forms.Button
      Me.cmdOK = New System.Windows.Forms.Button
      Me.txtRef = New System.Windows.Forms.TextBox
      Me.chkSluttet = New Janus.Windows.EditControls.UICheckBox
      Me.SuspendLayout()
      '
      'txtSted
      '
      Me.txtSted.AcceptsReturn = True
      Me.txtSted.BackColor = System.Drawing.SystemColors.Window
      Me.txtSted.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtSted.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtSted.Location = New System.Drawing.Point(51, 122)
      Me.txtSted.MaxLength = 50
      Me.txtSted.Name = "txtSted"
      Me.txtSted.ReadOnly = True
      Me.txtSted.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtSted.Size = New System.Drawing.Size(201, 20)
      Me.txtSted.TabIndex = 7
      Me.txtSted.TabStop = False
      '
      'txtPost
      '
      Me.txtPost.AcceptsReturn = True
      Me.txtPost.BackColor = System.Drawing.SystemColors.Window
      Me.txtPost.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtPost.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtPost.Location = New System.Drawing.Point(11, 122)
      Me.txtPost.MaxLength = 4
      Me.txtPost.Name = "txtPost"
      Me.txtPost.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtPost.Size = New System.Drawing.Size(33, 20)
      Me.txtPost.TabIndex = 6
      '
      'txtAdr2
      '
      Me.txtAdr2.AcceptsReturn = True
      Me.txtAdr2.BackColor = System.Drawing.SystemColors.Window
      Me.txtAdr2.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtAdr2.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtAdr2.Location = New System.Drawing.Point(11, 98)
      Me.txtAdr2.MaxLength = 50
      Me.txtAdr2.Name = "txtAdr2"
      Me.txtAdr2.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtAdr2.Size = New System.Drawing.Size(241, 20)
      Me.txtAdr2.TabIndex = 5
      '
      'txtAdr1
      '
      Me.txtAdr1.AcceptsReturn = True
      Me.txtAdr1.BackColor = System.Drawing.SystemColors.Window
      Me.txtAdr1.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtAdr1.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtAdr1.Location = New System.Drawing.Point(11, 73)
      Me.txtAdr1.MaxLength = 50
      Me.txtAdr1.Name = "txtAdr1"
      Me.txtAdr1.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtAdr1.Size = New System.Drawing.Size(241, 20)
      Me.txtAdr1.TabIndex = 4
      '
      'txtNavn
      '
      Me.txtNavn.AcceptsReturn = True
      Me.txtNavn.BackColor = System.Drawing.SystemColors.Window
      Me.txtNavn.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtNavn.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtNavn.Location = New System.Drawing.Point(68, 30)
      Me.txtNavn.MaxLength = 50
      Me.txtNavn.Name = "txtNavn"
      Me.txtNavn.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtNavn.Size = New System.Drawing.Size(184, 20)
      Me.txtNavn.TabIndex = 2
      '
      'Label2
      '
      Me.Label2.BackColor = System.Drawing.SystemColors.Control
      Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label2.Location = New System.Drawing.Point(8, 53)
      Me.Label2.Name = "Label2"
      Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label2.Size = New System.Drawing.Size(81, 17)
      Me.Label2.TabIndex = 3
      Me.Label2.Text = "Postadresse"
      '
      'Label1
      '
      Me.Label1.BackColor = System.Drawing.SystemColors.Control
      Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
      Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
      Me.Label1.Location = New System.Drawing.Point(8, 10)
      Me.Label1.Name = "Label1"
      Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.Label1.Size = New System.Drawing.Size(138, 17)
      Me.Label1.TabIndex = 0
      Me.Label1.Text = "Ref./Navn"
      '
      'cmdCancel
      '
      Me.cmdCancel.Location = New System.Drawing.Point(177, 148)
      Me.cmdCancel.Name = "cmdCancel"
      Me.cmdCancel.Size = New System.Drawing.Size(75, 23)
      Me.cmdCancel.TabIndex = 9
      Me.cmdCancel.Text = "&Avbryt"
      Me.cmdCancel.UseVisualStyleBackColor = True
      '
      'cmdOK
      '
      Me.cmdOK.Location = New System.Drawing.Point(96, 148)
      Me.cmdOK.Name = "cmdOK"
      Me.cmdOK.Size = New System.Drawing.Size(75, 23)
      Me.cmdOK.TabIndex = 8
      Me.cmdOK.Text = "&OK"
      Me.cmdOK.UseVisualStyleBackColor = True
      '
      'txtRef
      '
      Me.txtRef.AcceptsReturn = True
      Me.txtRef.BackColor = System.Drawing.SystemColors.Window
      Me.txtRef.Cursor = System.Windows.Forms.Cursors.IBeam
      Me.txtRef.ForeColor = System.Drawing.SystemColors.WindowText
      Me.txtRef.Location = New System.Drawing.Point(11, 30)
      Me.txtRef.MaxLength = 10
      Me.txtRef.Name = "txtRef"
      Me.txtRef.RightToLeft = System.Windows.Forms.RightToLeft.No
      Me.txtRef.Size = New System.Drawing.Size(51, 20)
      Me.txtRef.TabIndex = 1
      '
      'chkSluttet
      '
      Me.chkSluttet.Location = New System.Drawing.Point(12, 154)
      Me.chkSluttet.Name = "chkSluttet"
      Me.chkSluttet.Size = New System.Drawing.Size(76, 16)
      Me.chkSluttet.TabIndex = 10
      Me.chkSluttet.Text = "Sluttet"
      '
      'frm_Pasient
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(264, 177)
      Me.Controls.Add(Me.chkSluttet)
      Me.Controls.Add(Me.txtRef)
      Me.Controls.Add(Me.cmdOK)
      Me.Controls.Add(Me.cmdCancel)
      Me.Controls.Add(Me.txtSted)
      Me.Controls.Add(Me.txtPost)
      Me.Controls.Add(Me.txtAdr2)
      Me.Controls.Add(Me.txtAdr1)
      Me.Controls.Add(Me.txtNavn)
      Me.Controls.Add(Me.Label2)
      Me.Controls.Add(Me.Label1)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
      Me.MaximizeBox = False
      Me.MinimizeBox = False
      Me.Name = "frm_Pasient"
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
      Me.Text = "Referanse/Pasient"
      Me.ResumeLayout(False)
      Me.PerformLayout()

   End Sub
   Public WithEvents txtSted As System.Windows.Forms.TextBox
   Public WithEvents txtPost As System.Windows.Forms.TextBox
   Public WithEvents txtAdr2 As System.Windows.Forms.TextBox
   Public WithEvents txtAdr1 As System.Windows.Forms.TextBox
   Public WithEvents txtNavn As System.Windows.Forms.TextBox
   Public WithEvents Label2 As System.Windows.Forms.Label
   Public WithEvents Label1 As System.Windows.Forms.Label
   Friend WithEvents cmdCancel As System.Windows.Forms.Button
   Friend WithEvents cmdOK As System.Windows.Forms.Button
   Public WithEvents txtRef As System.Windows.Forms.TextBox
   Friend WithEvents chkSluttet As Janus.Windows.EditControls.UICheckBox
End Class
