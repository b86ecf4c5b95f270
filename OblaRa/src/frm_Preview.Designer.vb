<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Preview
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Preview))
        Me.arv = New DataDynamics.ActiveReports.Viewer.Viewer
        Me.SuspendLayout()
        '
        'arv
        '
        Me.arv.BackColor = System.Drawing.SystemColors.Control
        Me.arv.Dock = System.Windows.Forms.DockStyle.Fill
        Me.arv.Location = New System.Drawing.Point(0, 0)
        Me.arv.Name = "arv"
        Me.arv.ReportViewer.CurrentPage = 0
        Me.arv.ReportViewer.DisplayUnits = CType(1, DataDynamics.ActiveReports.Viewer.DisplayUnits)
        Me.arv.ReportViewer.MultiplePageCols = 3
        Me.arv.ReportViewer.MultiplePageRows = 2
        Me.arv.ReportViewer.ViewType = CType(0, DataDynamics.ActiveReports.Viewer.ViewType)
        Me.arv.Size = New System.Drawing.Size(849, 556)
        Me.arv.TabIndex = 0
        Me.arv.TableOfContents.Text = "Table Of Contents"
        Me.arv.TableOfContents.Width = 200
        Me.arv.Toolbar.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        '
        'frm_Preview
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(849, 556)
        Me.Controls.Add(Me.arv)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Preview"
        Me.Text = "Forhåndsvisning"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents arv As DataDynamics.ActiveReports.Viewer.Viewer
End Class
