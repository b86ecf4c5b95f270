<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_Saldo2
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Microsoft Visual Basic .NET Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents txtPeriode As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Sidenr As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtFirma As DataDynamics.ActiveReports.TextBox
    Friend WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Friend WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents Label7 As DataDynamics.ActiveReports.Label
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents txtNavn As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtIB As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtBev As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtUB As DataDynamics.ActiveReports.TextBox
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Saldo2))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtPeriode = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNavn = New DataDynamics.ActiveReports.TextBox
        Me.txtIB = New DataDynamics.ActiveReports.TextBox
        Me.txtBev = New DataDynamics.ActiveReports.TextBox
        Me.txtUB = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Sidenr = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtIB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtBev, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtUB, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.txtPeriode, Me.Line1})
        Me.PageHeader1.Height = 0.8425198!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label1
        '
        Me.Label1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label1.Font = New System.Drawing.Font("Arial", 14.0!)
        Me.Label1.HyperLink = Nothing
        Me.Label1.Location = CType(resources.GetObject("Label1.Location"), System.Drawing.PointF)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.SizeF(6.889583!, 0.2951389!)
        Me.Label1.Text = "Saldo"
        '
        'Label2
        '
        Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label2.HyperLink = Nothing
        Me.Label2.Location = CType(resources.GetObject("Label2.Location"), System.Drawing.PointF)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
        Me.Label2.Text = "Periode"
        '
        'txtPeriode
        '
        Me.txtPeriode.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtPeriode.DistinctField = Nothing
        Me.txtPeriode.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtPeriode.Location = CType(resources.GetObject("txtPeriode.Location"), System.Drawing.PointF)
        Me.txtPeriode.Name = "txtPeriode"
        Me.txtPeriode.OutputFormat = Nothing
        Me.txtPeriode.Size = New System.Drawing.SizeF(3.838194!, 0.1965278!)
        Me.txtPeriode.Text = Nothing
        '
        'Line1
        '
        Me.Line1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.X1 = 0.0984252!
        Me.Line1.X2 = 6.988189!
        Me.Line1.Y1 = 0.7874016!
        Me.Line1.Y2 = 0.7874016!
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNavn, Me.txtIB, Me.txtBev, Me.txtUB})
        Me.Detail.Height = 0.1965278!
        Me.Detail.Name = "Detail"
        '
        'txtNavn
        '
        Me.txtNavn.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtNavn.DistinctField = Nothing
        Me.txtNavn.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtNavn.Location = CType(resources.GetObject("txtNavn.Location"), System.Drawing.PointF)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.OutputFormat = Nothing
        Me.txtNavn.Size = New System.Drawing.SizeF(2.263889!, 0.1965278!)
        Me.txtNavn.Text = Nothing
        '
        'txtIB
        '
        Me.txtIB.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtIB.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIB.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIB.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIB.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtIB.DistinctField = Nothing
        Me.txtIB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtIB.Location = CType(resources.GetObject("txtIB.Location"), System.Drawing.PointF)
        Me.txtIB.Name = "txtIB"
        Me.txtIB.OutputFormat = Nothing
        Me.txtIB.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtIB.Text = Nothing
        '
        'txtBev
        '
        Me.txtBev.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtBev.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBev.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBev.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBev.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtBev.DistinctField = Nothing
        Me.txtBev.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtBev.Location = CType(resources.GetObject("txtBev.Location"), System.Drawing.PointF)
        Me.txtBev.Name = "txtBev"
        Me.txtBev.OutputFormat = Nothing
        Me.txtBev.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtBev.Text = Nothing
        '
        'txtUB
        '
        Me.txtUB.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtUB.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtUB.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtUB.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtUB.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtUB.DistinctField = Nothing
        Me.txtUB.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtUB.Location = CType(resources.GetObject("txtUB.Location"), System.Drawing.PointF)
        Me.txtUB.Name = "txtUB"
        Me.txtUB.OutputFormat = Nothing
        Me.txtUB.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtUB.Text = Nothing
        '
        'PageFooter1
        '
        Me.PageFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.Sidenr, Me.txtFirma})
        Me.PageFooter1.Height = 0.2952756!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.0984252!
        Me.Line2.X2 = 6.988189!
        Me.Line2.Y1 = 0.0!
        Me.Line2.Y2 = 0.0!
        '
        'Sidenr
        '
        Me.Sidenr.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Sidenr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Sidenr.DistinctField = Nothing
        Me.Sidenr.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Sidenr.Location = CType(resources.GetObject("Sidenr.Location"), System.Drawing.PointF)
        Me.Sidenr.Name = "Sidenr"
        Me.Sidenr.OutputFormat = Nothing
        Me.Sidenr.Size = New System.Drawing.SizeF(1.476389!, 0.1972222!)
        Me.Sidenr.Text = Nothing
        '
        'txtFirma
        '
        Me.txtFirma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFirma.DistinctField = Nothing
        Me.txtFirma.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFirma.Location = CType(resources.GetObject("txtFirma.Location"), System.Drawing.PointF)
        Me.txtFirma.Name = "txtFirma"
        Me.txtFirma.OutputFormat = Nothing
        Me.txtFirma.Size = New System.Drawing.SizeF(2.657639!, 0.1972222!)
        Me.txtFirma.Text = Nothing
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label7, Me.Line3})
        Me.GroupHeader1.Height = 0.3958333!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label3
        '
        Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label3.HyperLink = Nothing
        Me.Label3.Location = CType(resources.GetObject("Label3.Location"), System.Drawing.PointF)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.SizeF(2.263889!, 0.1965278!)
        Me.Label3.Text = "Navn"
        '
        'Label4
        '
        Me.Label4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label4.HyperLink = Nothing
        Me.Label4.Location = CType(resources.GetObject("Label4.Location"), System.Drawing.PointF)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label4.Text = "IB"
        '
        'Label5
        '
        Me.Label5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label5.HyperLink = Nothing
        Me.Label5.Location = CType(resources.GetObject("Label5.Location"), System.Drawing.PointF)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label5.Text = "Bevegelse"
        '
        'Label7
        '
        Me.Label7.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label7.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.HyperLink = Nothing
        Me.Label7.Location = CType(resources.GetObject("Label7.Location"), System.Drawing.PointF)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label7.Text = "UB"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.0984252!
        Me.Line3.X2 = 6.988189!
        Me.Line3.Y1 = 0.2952756!
        Me.Line3.Y2 = 0.2952756!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.0!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'rpt_Saldo2
        '
        Me.PageSettings.Margins.Bottom = 0.492126!
        Me.PageSettings.Margins.Left = 0.492126!
        Me.PageSettings.Margins.Right = 0.492126!
        Me.PageSettings.Margins.Top = 0.492126!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.066929!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; f" & _
                    "ont-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtIB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtBev, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtUB, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
