<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_SamleFakturaSub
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

  'NOTE: The following procedure is required by the ActiveReports Designer
  'It can be modified using the ActiveReports Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_SamleFakturaSub))
    Me.Detail1 = New DataDynamics.ActiveReports.Detail
    Me.txtDato = New DataDynamics.ActiveReports.TextBox
    Me.txtTekst = New DataDynamics.ActiveReports.TextBox
    CType(Me.txtDato, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'Detail1
    '
    Me.Detail1.ColumnSpacing = 0!
    Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtDato, Me.txtTekst})
    Me.Detail1.Height = 0.1968504!
    Me.Detail1.Name = "Detail1"
    '
    'txtDato
    '
    Me.txtDato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtDato.DataField = "Dato"
    Me.txtDato.DistinctField = Nothing
    Me.txtDato.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtDato.Location = CType(resources.GetObject("txtDato.Location"), System.Drawing.PointF)
    Me.txtDato.Name = "txtDato"
    Me.txtDato.OutputFormat = "Short Date"
    Me.txtDato.Size = New System.Drawing.SizeF(0.6889764!, 0.1979167!)
    Me.txtDato.Text = "TextBox1"
    '
    'txtTekst
    '
    Me.txtTekst.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTekst.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTekst.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTekst.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
    Me.txtTekst.DataField = "Tekst"
    Me.txtTekst.DistinctField = Nothing
    Me.txtTekst.Font = New System.Drawing.Font("Arial", 8.0!)
    Me.txtTekst.Location = CType(resources.GetObject("txtTekst.Location"), System.Drawing.PointF)
    Me.txtTekst.Name = "txtTekst"
    Me.txtTekst.OutputFormat = Nothing
    Me.txtTekst.Size = New System.Drawing.SizeF(5.216536!, 0.1968504!)
    Me.txtTekst.Text = "TextBox2"
    '
    'PageSetting
    '
    Me.PageSettings.PaperHeight = 11.69!
    Me.PageSettings.PaperWidth = 8.27!
    '
    'rpt_SamleFakturaSub
    '
    Me.Sections.Add(Me.Detail1)
    CType(Me.txtDato, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.txtTekst, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Friend WithEvents txtDato As DataDynamics.ActiveReports.TextBox
  Friend WithEvents txtTekst As DataDynamics.ActiveReports.TextBox
End Class
