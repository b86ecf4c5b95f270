<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Lisens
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Lisens))
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLisensstatus = New System.Windows.Forms.Label
        Me.cmdKode = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblAktivering = New System.Windows.Forms.Label
        Me.lblGyldig = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(353, 231)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Lisensstatus:"
        '
        'lblLisensstatus
        '
        Me.lblLisensstatus.AutoSize = True
        Me.lblLisensstatus.Location = New System.Drawing.Point(137, 9)
        Me.lblLisensstatus.Name = "lblLisensstatus"
        Me.lblLisensstatus.Size = New System.Drawing.Size(22, 13)
        Me.lblLisensstatus.TabIndex = 1
        Me.lblLisensstatus.Text = "OK"
        '
        'cmdKode
        '
        Me.cmdKode.Location = New System.Drawing.Point(5, 231)
        Me.cmdKode.Name = "cmdKode"
        Me.cmdKode.Size = New System.Drawing.Size(122, 23)
        Me.cmdKode.TabIndex = 6
        Me.cmdKode.Text = "Oppdater lisenskode"
        Me.cmdKode.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Gyldig til::"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Siste frist for aktivering::"
        '
        'lblAktivering
        '
        Me.lblAktivering.AutoSize = True
        Me.lblAktivering.Location = New System.Drawing.Point(137, 63)
        Me.lblAktivering.Name = "lblAktivering"
        Me.lblAktivering.Size = New System.Drawing.Size(22, 13)
        Me.lblAktivering.TabIndex = 5
        Me.lblAktivering.Text = "OK"
        '
        'lblGyldig
        '
        Me.lblGyldig.AutoSize = True
        Me.lblGyldig.Location = New System.Drawing.Point(137, 36)
        Me.lblGyldig.Name = "lblGyldig"
        Me.lblGyldig.Size = New System.Drawing.Size(22, 13)
        Me.lblGyldig.TabIndex = 3
        Me.lblGyldig.Text = "OK"
        '
        'frm_Lisens
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(440, 266)
        Me.Controls.Add(Me.lblGyldig)
        Me.Controls.Add(Me.lblAktivering)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdKode)
        Me.Controls.Add(Me.lblLisensstatus)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_Lisens"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Lisens"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLisensstatus As System.Windows.Forms.Label
    Friend WithEvents cmdKode As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblAktivering As System.Windows.Forms.Label
    Friend WithEvents lblGyldig As System.Windows.Forms.Label
End Class
