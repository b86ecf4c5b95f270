<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Temp
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Temp))
        Me.Axctl_Tenner1 = New AxTechTeethctrl.Axctl_Tenner
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.Axctl_Tenner1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Axctl_Tenner1
        '
        Me.Axctl_Tenner1.Enabled = True
        Me.Axctl_Tenner1.Location = New System.Drawing.Point(84, 129)
        Me.Axctl_Tenner1.Name = "Axctl_Tenner1"
        Me.Axctl_Tenner1.OcxState = CType(resources.GetObject("Axctl_Tenner1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Axctl_Tenner1.Size = New System.Drawing.Size(565, 176)
        Me.Axctl_Tenner1.TabIndex = 0
        '
        'Button1
        '
        Me.Button1.Name = "Button1"
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'frm_Temp
        '
        Me.ClientSize = New System.Drawing.Size(836, 558)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Axctl_Tenner1)
        Me.Name = "frm_Temp"
        CType(Me.Axctl_Tenner1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Axctl_Tenner1 As AxTechTeethctrl.Axctl_Tenner
End Class
