<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_VelgFerdig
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Kal = New Janus.Windows.Schedule.Schedule
        Me.txtKlokke = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboTimebok = New System.Windows.Forms.ComboBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cboDato = New Janus.Windows.CalendarCombo.CalendarCombo
        CType(Me.Kal, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(30, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Dato"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(169, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Klokke"
        Me.Label2.Visible = False
        '
        'Kal
        '
        Me.Kal.Date = New Date(2006, 3, 7, 0, 0, 0, 0)
        Me.Kal.FirstDayOfWeek = Janus.Windows.Schedule.ScheduleDayOfWeek.Monday
        Me.Kal.Location = New System.Drawing.Point(14, 62)
        Me.Kal.MultiSelect = False
        Me.Kal.Name = "Kal"
        Me.Kal.ShowAllDayArea = False
        Me.Kal.Size = New System.Drawing.Size(271, 355)
        Me.Kal.TabIndex = 6
        Me.Kal.TimeFormat = Janus.Windows.Schedule.TimeFormat.TwentyFour
        '
        'txtKlokke
        '
        Me.txtKlokke.Location = New System.Drawing.Point(215, 9)
        Me.txtKlokke.Mask = "00:00"
        Me.txtKlokke.Name = "txtKlokke"
        Me.txtKlokke.ReadOnly = True
        Me.txtKlokke.Size = New System.Drawing.Size(70, 20)
        Me.txtKlokke.TabIndex = 3
        Me.txtKlokke.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtKlokke.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 32)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Arbeid"
        '
        'cboTimebok
        '
        Me.cboTimebok.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTimebok.FormattingEnabled = True
        Me.cboTimebok.Location = New System.Drawing.Point(63, 35)
        Me.cboTimebok.Name = "cboTimebok"
        Me.cboTimebok.Size = New System.Drawing.Size(220, 21)
        Me.cboTimebok.TabIndex = 5
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(208, 423)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 8
        Me.cmdClose.Text = "&Avbryt"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(127, 423)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(75, 23)
        Me.cmdOK.TabIndex = 7
        Me.cmdOK.Text = "&OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cboDato
        '
        Me.cboDato.DropDownCalendar.FirstMonth = New Date(2007, 4, 1, 0, 0, 0, 0)
        Me.cboDato.DropDownCalendar.Name = ""
        Me.cboDato.Location = New System.Drawing.Point(63, 9)
        Me.cboDato.Name = "cboDato"
        Me.cboDato.Size = New System.Drawing.Size(100, 20)
        Me.cboDato.TabIndex = 1
        '
        'frm_VelgFerdig
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(299, 455)
        Me.Controls.Add(Me.cboDato)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cboTimebok)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtKlokke)
        Me.Controls.Add(Me.Kal)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm_VelgFerdig"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Ønsket ferdig"
        CType(Me.Kal, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Kal As Janus.Windows.Schedule.Schedule
    Friend WithEvents txtKlokke As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboTimebok As System.Windows.Forms.ComboBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cboDato As Janus.Windows.CalendarCombo.CalendarCombo
End Class
