<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_Saldo
    Inherits DataDynamics.ActiveReports.ActiveReport

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private Label1 As DataDynamics.ActiveReports.Label
    Private Label2 As DataDynamics.ActiveReports.Label
    Private txtPeriode As DataDynamics.ActiveReports.TextBox
    Private Line1 As DataDynamics.ActiveReports.Line
    Private Label3 As DataDynamics.ActiveReports.Label
    Private Label4 As DataDynamics.ActiveReports.Label
    Private Label5 As DataDynamics.ActiveReports.Label
    Private Label6 As DataDynamics.ActiveReports.Label
    Private Label7 As DataDynamics.ActiveReports.Label
    Private Label8 As DataDynamics.ActiveReports.Label
    Private Line3 As DataDynamics.ActiveReports.Line
    Private txtNavn As DataDynamics.ActiveReports.TextBox
    Private txtSolgt As DataDynamics.ActiveReports.TextBox
    Private txtFakturert As DataDynamics.ActiveReports.TextBox
    Private txtInnbet As DataDynamics.ActiveReports.TextBox
    Private txtKontant As DataDynamics.ActiveReports.TextBox
    Private txtSaldo As DataDynamics.ActiveReports.TextBox
    Private Field1 As DataDynamics.ActiveReports.TextBox
    Private Line4 As DataDynamics.ActiveReports.Line
    Private txtSum1 As DataDynamics.ActiveReports.TextBox
    Private txtSum2 As DataDynamics.ActiveReports.TextBox
    Private txtSum3 As DataDynamics.ActiveReports.TextBox
    Private txtSum4 As DataDynamics.ActiveReports.TextBox
    Private txtSum5 As DataDynamics.ActiveReports.TextBox
    Private Line2 As DataDynamics.ActiveReports.Line
    Private Sidenr As DataDynamics.ActiveReports.TextBox
    Private txtFirma As DataDynamics.ActiveReports.TextBox
    Private Label9 As DataDynamics.ActiveReports.Label
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(rpt_Saldo))
        Me.Detail = New DataDynamics.ActiveReports.Detail
        Me.txtNavn = New DataDynamics.ActiveReports.TextBox
        Me.txtSolgt = New DataDynamics.ActiveReports.TextBox
        Me.txtFakturert = New DataDynamics.ActiveReports.TextBox
        Me.txtInnbet = New DataDynamics.ActiveReports.TextBox
        Me.txtKontant = New DataDynamics.ActiveReports.TextBox
        Me.txtSaldo = New DataDynamics.ActiveReports.TextBox
        Me.Field1 = New DataDynamics.ActiveReports.TextBox
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.txtPeriode = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Sidenr = New DataDynamics.ActiveReports.TextBox
        Me.txtFirma = New DataDynamics.ActiveReports.TextBox
        Me.Label9 = New DataDynamics.ActiveReports.Label
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.Label6 = New DataDynamics.ActiveReports.Label
        Me.Label7 = New DataDynamics.ActiveReports.Label
        Me.Label8 = New DataDynamics.ActiveReports.Label
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.txtSum1 = New DataDynamics.ActiveReports.TextBox
        Me.txtSum2 = New DataDynamics.ActiveReports.TextBox
        Me.txtSum3 = New DataDynamics.ActiveReports.TextBox
        Me.txtSum4 = New DataDynamics.ActiveReports.TextBox
        Me.txtSum5 = New DataDynamics.ActiveReports.TextBox
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSolgt, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFakturert, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtInnbet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKontant, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSaldo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtSum5, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail
        '
        Me.Detail.ColumnSpacing = 0.0!
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtNavn, Me.txtSolgt, Me.txtFakturert, Me.txtInnbet, Me.txtKontant, Me.txtSaldo, Me.Field1})
        Me.Detail.Height = 0.1979167!
        Me.Detail.KeepTogether = True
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
        'txtSolgt
        '
        Me.txtSolgt.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSolgt.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSolgt.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSolgt.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSolgt.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSolgt.DistinctField = Nothing
        Me.txtSolgt.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSolgt.Location = CType(resources.GetObject("txtSolgt.Location"), System.Drawing.PointF)
        Me.txtSolgt.Name = "txtSolgt"
        Me.txtSolgt.OutputFormat = Nothing
        Me.txtSolgt.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtSolgt.Text = Nothing
        '
        'txtFakturert
        '
        Me.txtFakturert.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtFakturert.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakturert.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakturert.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakturert.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtFakturert.DistinctField = Nothing
        Me.txtFakturert.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtFakturert.Location = CType(resources.GetObject("txtFakturert.Location"), System.Drawing.PointF)
        Me.txtFakturert.Name = "txtFakturert"
        Me.txtFakturert.OutputFormat = Nothing
        Me.txtFakturert.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtFakturert.Text = Nothing
        '
        'txtInnbet
        '
        Me.txtInnbet.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtInnbet.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnbet.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnbet.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnbet.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtInnbet.DistinctField = Nothing
        Me.txtInnbet.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtInnbet.Location = CType(resources.GetObject("txtInnbet.Location"), System.Drawing.PointF)
        Me.txtInnbet.Name = "txtInnbet"
        Me.txtInnbet.OutputFormat = Nothing
        Me.txtInnbet.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtInnbet.Text = Nothing
        '
        'txtKontant
        '
        Me.txtKontant.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtKontant.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontant.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontant.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontant.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKontant.DistinctField = Nothing
        Me.txtKontant.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtKontant.Location = CType(resources.GetObject("txtKontant.Location"), System.Drawing.PointF)
        Me.txtKontant.Name = "txtKontant"
        Me.txtKontant.OutputFormat = Nothing
        Me.txtKontant.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtKontant.Text = Nothing
        '
        'txtSaldo
        '
        Me.txtSaldo.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSaldo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSaldo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSaldo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSaldo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSaldo.DistinctField = Nothing
        Me.txtSaldo.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.txtSaldo.Location = CType(resources.GetObject("txtSaldo.Location"), System.Drawing.PointF)
        Me.txtSaldo.Name = "txtSaldo"
        Me.txtSaldo.OutputFormat = Nothing
        Me.txtSaldo.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.txtSaldo.Text = Nothing
        '
        'Field1
        '
        Me.Field1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Field1.DistinctField = Nothing
        Me.Field1.Font = New System.Drawing.Font("Arial", 8.0!)
        Me.Field1.Location = CType(resources.GetObject("Field1.Location"), System.Drawing.PointF)
        Me.Field1.Name = "Field1"
        Me.Field1.OutputFormat = Nothing
        Me.Field1.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Field1.Text = Nothing
        '
        'PageHeader
        '
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.Label2, Me.txtPeriode, Me.Line1})
        Me.PageHeader.Height = 0.84375!
        Me.PageHeader.Name = "PageHeader"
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
        Me.Line1.X1 = 0.09861111!
        Me.Line1.X2 = 6.988194!
        Me.Line1.Y1 = 0.7875!
        Me.Line1.Y2 = 0.7875!
        '
        'PageFooter
        '
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line2, Me.Sidenr, Me.txtFirma, Me.Label9})
        Me.PageFooter.Height = 0.5!
        Me.PageFooter.Name = "PageFooter"
        '
        'Line2
        '
        Me.Line2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.X1 = 0.09861111!
        Me.Line2.X2 = 6.988194!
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
        'Label9
        '
        Me.Label9.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label9.HyperLink = Nothing
        Me.Label9.Location = CType(resources.GetObject("Label9.Location"), System.Drawing.PointF)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.SizeF(4.231945!, 0.1965278!)
        Me.Label9.Text = "** Kundens saldo uavhengig av datoselektering"
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.Label6, Me.Label7, Me.Label8, Me.Line3})
        Me.GroupHeader1.Height = 0.3333333!
        Me.GroupHeader1.KeepTogether = True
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
        Me.Label4.Text = "I ordre"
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
        Me.Label5.Text = "Fakturert"
        '
        'Label6
        '
        Me.Label6.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label6.HyperLink = Nothing
        Me.Label6.Location = CType(resources.GetObject("Label6.Location"), System.Drawing.PointF)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label6.Text = "Kontant bet."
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
        Me.Label7.Text = "Innbetalinger"
        '
        'Label8
        '
        Me.Label8.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.Label8.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Label8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.Label8.HyperLink = Nothing
        Me.Label8.Location = CType(resources.GetObject("Label8.Location"), System.Drawing.PointF)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
        Me.Label8.Text = "Saldo **"
        '
        'Line3
        '
        Me.Line3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.X1 = 0.09861111!
        Me.Line3.X2 = 6.988194!
        Me.Line3.Y1 = 0.2951389!
        Me.Line3.Y2 = 0.2951389!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line4, Me.txtSum1, Me.txtSum2, Me.txtSum3, Me.txtSum4, Me.txtSum5})
        Me.GroupFooter1.Height = 0.3958333!
        Me.GroupFooter1.KeepTogether = True
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'Line4
        '
        Me.Line4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.X1 = 0.09861111!
        Me.Line4.X2 = 6.988194!
        Me.Line4.Y1 = 0.09861111!
        Me.Line4.Y2 = 0.09861111!
        '
        'txtSum1
        '
        Me.txtSum1.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum1.DistinctField = Nothing
        Me.txtSum1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum1.Location = CType(resources.GetObject("txtSum1.Location"), System.Drawing.PointF)
        Me.txtSum1.Name = "txtSum1"
        Me.txtSum1.OutputFormat = Nothing
        Me.txtSum1.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.txtSum1.Text = Nothing
        '
        'txtSum2
        '
        Me.txtSum2.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum2.DistinctField = Nothing
        Me.txtSum2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum2.Location = CType(resources.GetObject("txtSum2.Location"), System.Drawing.PointF)
        Me.txtSum2.Name = "txtSum2"
        Me.txtSum2.OutputFormat = Nothing
        Me.txtSum2.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.txtSum2.Text = Nothing
        '
        'txtSum3
        '
        Me.txtSum3.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum3.DistinctField = Nothing
        Me.txtSum3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum3.Location = CType(resources.GetObject("txtSum3.Location"), System.Drawing.PointF)
        Me.txtSum3.Name = "txtSum3"
        Me.txtSum3.OutputFormat = Nothing
        Me.txtSum3.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.txtSum3.Text = Nothing
        '
        'txtSum4
        '
        Me.txtSum4.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum4.DistinctField = Nothing
        Me.txtSum4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum4.Location = CType(resources.GetObject("txtSum4.Location"), System.Drawing.PointF)
        Me.txtSum4.Name = "txtSum4"
        Me.txtSum4.OutputFormat = Nothing
        Me.txtSum4.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.txtSum4.Text = Nothing
        '
        'txtSum5
        '
        Me.txtSum5.Alignment = DataDynamics.ActiveReports.TextAlignment.Center
        Me.txtSum5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtSum5.DistinctField = Nothing
        Me.txtSum5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Me.txtSum5.Location = CType(resources.GetObject("txtSum5.Location"), System.Drawing.PointF)
        Me.txtSum5.Name = "txtSum5"
        Me.txtSum5.OutputFormat = Nothing
        Me.txtSum5.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
        Me.txtSum5.Text = Nothing
        '
        'rpt_Saldo
        '
        Me.PageSettings.Margins.Bottom = 0.25!
        Me.PageSettings.Margins.Left = 0.25!
        Me.PageSettings.Margins.Right = 0.25!
        Me.PageSettings.Margins.Top = 0.25!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.065972!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter)
        CType(Me.txtNavn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSolgt, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFakturert, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtInnbet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKontant, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSaldo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Field1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtPeriode, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtFirma, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtSum5, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
End Class
