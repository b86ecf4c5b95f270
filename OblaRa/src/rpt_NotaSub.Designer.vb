<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_NotaSub
  Inherits DataDynamics.ActiveReports.ActiveReport

  'Report overrides dispose to clean up the component list.
  Protected Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing AndAlso components IsNot Nothing Then
      components.Dispose()
    End If
    MyBase.Dispose(disposing)
  End Sub

  'Required by the ActiveReports Designer
  Private components As System.ComponentModel.IContainer

  Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail

  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Me.Detail1 = New DataDynamics.ActiveReports.Detail
    Me.txtTekst = New DataDynamics.ActiveReports.TextBox
    Me.txtBatch = New DataDynamics.ActiveReports.TextBox
    Me.txtFarge = New DataDynamics.ActiveReports.TextBox
    '
    'Detail1
    '
    Me.Detail1.ColumnSpacing = 0!
    Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtTekst, Me.txtBatch, Me.txtFarge})
    Me.Detail1.Height = 0.17!
    Me.Detail1.Name = "Detail1"
    '
    'txtTekst
    '
    Me.txtTekst.DataField = "Tekst"
    Me.txtTekst.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.txtTekst.Location = New System.Drawing.PointF(0!, 0!)
    Me.txtTekst.Name = "txtTekst"
    Me.txtTekst.Size = New System.Drawing.SizeF(3.0!, 0.17!)
    Me.txtTekst.Text = Nothing
    '
    'txtBatch
    '
    Me.txtBatch.DataField = "Batch"
    Me.txtBatch.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.txtBatch.Location = New System.Drawing.PointF(3.05!, 0!)
    Me.txtBatch.Name = "txtBatch"
    Me.txtBatch.Size = New System.Drawing.SizeF(1.1!, 0.17!)
    Me.txtBatch.Text = Nothing
    '
    'txtFarge
    '
    Me.txtFarge.DataField = "Farge"
    Me.txtFarge.Font = New System.Drawing.Font("Arial", 7.0!)
    Me.txtFarge.Location = New System.Drawing.PointF(4.2!, 0!)
    Me.txtFarge.Name = "txtFarge"
    Me.txtFarge.Size = New System.Drawing.SizeF(1.1!, 0.17!)
    Me.txtFarge.Text = Nothing
    '
    'rpt_NotaSub
    '
    Me.MasterReport = False
    Me.PageSettings.PaperHeight = 11.69!
    Me.PageSettings.PaperWidth = 8.27!
    Me.PrintWidth = 5.3!
    Me.Sections.Add(Me.Detail1)
  End Sub
  Friend WithEvents txtTekst As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtBatch As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtFarge As DataDynamics.ActiveReports.TextBox
End Class
