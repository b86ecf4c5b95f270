Partial Public Class rpt_ArbKort
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader = Nothing
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader = Nothing
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail = Nothing
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter = Nothing
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter = Nothing

	Public ds as DataDynamics.ActiveReports.DataSources.OleDBDataSource = Nothing

	Private Label1 As DataDynamics.ActiveReports.Label = Nothing
	Private SubReport1 As DataDynamics.ActiveReports.SubReport = Nothing
	Private Line2 As DataDynamics.ActiveReports.Line = Nothing
	Private Label2 As DataDynamics.ActiveReports.Label = Nothing
	Private Label3 As DataDynamics.ActiveReports.Label = Nothing
	Private Label4 As DataDynamics.ActiveReports.Label = Nothing
	Private Label5 As DataDynamics.ActiveReports.Label = Nothing
	Private Jobbnr As DataDynamics.ActiveReports.TextBox = Nothing
	Private Dato As DataDynamics.ActiveReports.TextBox = Nothing
	Private Ferdig As DataDynamics.ActiveReports.TextBox = Nothing
	Private Klokke As DataDynamics.ActiveReports.TextBox = Nothing
	Private Label6 As DataDynamics.ActiveReports.Label = Nothing
	Private PasRef As DataDynamics.ActiveReports.TextBox = Nothing
	Private Line4 As DataDynamics.ActiveReports.Line = Nothing
	Private Line1 As DataDynamics.ActiveReports.Line = Nothing
	Private Varenr1 As DataDynamics.ActiveReports.TextBox = Nothing
	Private Tekst1 As DataDynamics.ActiveReports.TextBox = Nothing
	Private Utfort1 As DataDynamics.ActiveReports.Label = Nothing
	Private Dato1 As DataDynamics.ActiveReports.Label = Nothing
	Private Utfort2 As DataDynamics.ActiveReports.Label = Nothing
	Private Dato2 As DataDynamics.ActiveReports.Label = Nothing
	Private Varenr2 As DataDynamics.ActiveReports.TextBox = Nothing
	Private Tekst2 As DataDynamics.ActiveReports.TextBox = Nothing
	Private Line3 As DataDynamics.ActiveReports.Line = Nothing
	Private Sidenr As DataDynamics.ActiveReports.TextBox = Nothing
	Private Firma As DataDynamics.ActiveReports.TextBox = Nothing
	
	<System.Diagnostics.DebuggerNonUserCode()> _
	Public Sub New()
		Me.InitializeComponent()
	End Sub
	
	Private Sub InitializeComponent()
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.Utfort2 = New DataDynamics.ActiveReports.Label
		Me.Dato2 = New DataDynamics.ActiveReports.Label
		Me.Varenr2 = New DataDynamics.ActiveReports.TextBox
		Me.Tekst2 = New DataDynamics.ActiveReports.TextBox
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.Label1 = New DataDynamics.ActiveReports.Label
		Me.SubReport1 = New DataDynamics.ActiveReports.SubReport
		Me.Line2 = New DataDynamics.ActiveReports.Line
		Me.Label2 = New DataDynamics.ActiveReports.Label
		Me.Label3 = New DataDynamics.ActiveReports.Label
		Me.Label4 = New DataDynamics.ActiveReports.Label
		Me.Label5 = New DataDynamics.ActiveReports.Label
		Me.Jobbnr = New DataDynamics.ActiveReports.TextBox
		Me.Dato = New DataDynamics.ActiveReports.TextBox
		Me.Ferdig = New DataDynamics.ActiveReports.TextBox
		Me.Klokke = New DataDynamics.ActiveReports.TextBox
		Me.Label6 = New DataDynamics.ActiveReports.Label
		Me.PasRef = New DataDynamics.ActiveReports.TextBox
		Me.Line4 = New DataDynamics.ActiveReports.Line
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		Me.Line3 = New DataDynamics.ActiveReports.Line
		Me.Sidenr = New DataDynamics.ActiveReports.TextBox
		Me.Firma = New DataDynamics.ActiveReports.TextBox
		Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
		Me.Line1 = New DataDynamics.ActiveReports.Line
		Me.Varenr1 = New DataDynamics.ActiveReports.TextBox
		Me.Tekst1 = New DataDynamics.ActiveReports.TextBox
		Me.Utfort1 = New DataDynamics.ActiveReports.Label
		Me.Dato1 = New DataDynamics.ActiveReports.Label
		Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
		CType(Me.Utfort2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Dato2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Varenr2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Tekst2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Jobbnr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Dato, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Ferdig, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Klokke, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.PasRef, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Firma, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Varenr1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Tekst1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Utfort1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Dato1, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.ColumnSpacing = 0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Utfort2, Me.Dato2, Me.Varenr2, Me.Tekst2})
		Me.Detail.Height = 0.2388889!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
		'
		'Utfort2
		'
		Me.Utfort2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Utfort2.HyperLink = Nothing
		Me.Utfort2.Location = New System.Drawing.PointF(4.95!, 0.02!)
		Me.Utfort2.Name = "Utfort2"
		Me.Utfort2.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
		Me.Utfort2.Text = "Utført av:"
		'
		'Dato2
		'
		Me.Dato2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato2.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Dato2.HyperLink = Nothing
		Me.Dato2.Location = New System.Drawing.PointF(6!, 0.02!)
		Me.Dato2.Name = "Dato2"
		Me.Dato2.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
		Me.Dato2.Text = "Dato"
		'
		'Varenr2
		'
		Me.Varenr2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr2.DataField = "Journal_1.VareNr"
		Me.Varenr2.DistinctField = Nothing
		Me.Varenr2.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Varenr2.Location = New System.Drawing.PointF(0.3!, 0.02!)
		Me.Varenr2.Name = "Varenr2"
		Me.Varenr2.OutputFormat = Nothing
		Me.Varenr2.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
		Me.Varenr2.Text = "Journal_1.VareNr"
		'
		'Tekst2
		'
		Me.Tekst2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst2.DataField = "Journal_1.Tekst"
		Me.Tekst2.DistinctField = Nothing
		Me.Tekst2.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Tekst2.Location = New System.Drawing.PointF(1.35!, 0.02!)
		Me.Tekst2.Name = "Tekst2"
		Me.Tekst2.OutputFormat = Nothing
		Me.Tekst2.Size = New System.Drawing.SizeF(3.543056!, 0.1965278!)
		Me.Tekst2.Text = "Journal_1.Tekst"
		'
		'PageHeader
		'
		Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1, Me.SubReport1, Me.Line2, Me.Label2, Me.Label3, Me.Label4, Me.Label5, Me.Jobbnr, Me.Dato, Me.Ferdig, Me.Klokke, Me.Label6, Me.PasRef, Me.Line4})
		Me.PageHeader.Height = 2.0!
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
		Me.Label1.Location = New System.Drawing.PointF(0.1!, 0!)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.SizeF(1.870139!, 0.2951389!)
		Me.Label1.Text = "Arbeidskort"
		'
		'SubReport1
		'
		Me.SubReport1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.SubReport1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.SubReport1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.SubReport1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.SubReport1.CloseBorder = False
		Me.SubReport1.Location = New System.Drawing.PointF(0.1!, 0.35!)
		Me.SubReport1.Name = "SubReport1"
		Me.SubReport1.Report = Nothing
		Me.SubReport1.Size = New System.Drawing.SizeF(3.444444!, 1.18125!)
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
		Me.Line2.Y1 = 1.575!
		Me.Line2.Y2 = 1.575!
		'
		'Label2
		'
		Me.Label2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label2.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Label2.HyperLink = Nothing
		Me.Label2.Location = New System.Drawing.PointF(4!, 0.35!)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
		Me.Label2.Text = "Jobb nr.:"
		'
		'Label3
		'
		Me.Label3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label3.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Label3.HyperLink = Nothing
		Me.Label3.Location = New System.Drawing.PointF(4!, 0.6!)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
		Me.Label3.Text = "Dato:"
		Me.Label3.Visible = False
		'
		'Label4
		'
		Me.Label4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label4.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Label4.HyperLink = Nothing
		Me.Label4.Location = New System.Drawing.PointF(4!, 0.85!)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.SizeF(0.7875!, 0.1972222!)
		Me.Label4.Text = "Ferdig:"
		'
		'Label5
		'
		Me.Label5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label5.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Label5.HyperLink = Nothing
		Me.Label5.Location = New System.Drawing.PointF(4!, 1.1!)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.SizeF(0.7875!, 0.1965278!)
		Me.Label5.Text = "Klokken:"
		'
		'Jobbnr
		'
		Me.Jobbnr.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Jobbnr.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Jobbnr.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Jobbnr.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Jobbnr.DistinctField = Nothing
		Me.Jobbnr.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Jobbnr.Location = New System.Drawing.PointF(4.85!, 0.35!)
		Me.Jobbnr.Name = "Jobbnr"
		Me.Jobbnr.OutputFormat = Nothing
		Me.Jobbnr.Size = New System.Drawing.SizeF(1.082639!, 0.1965278!)
		Me.Jobbnr.Text = Nothing
		'
		'Dato
		'
		Me.Dato.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato.DistinctField = Nothing
		Me.Dato.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Dato.Location = New System.Drawing.PointF(4.85!, 0.6!)
		Me.Dato.Name = "Dato"
		Me.Dato.OutputFormat = Nothing
		Me.Dato.Size = New System.Drawing.SizeF(1.082639!, 0.1972222!)
		Me.Dato.Text = Nothing
		Me.Dato.Visible = False
		'
		'Ferdig
		'
		Me.Ferdig.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Ferdig.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Ferdig.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Ferdig.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Ferdig.DistinctField = Nothing
		Me.Ferdig.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Ferdig.Location = New System.Drawing.PointF(4.85!, 0.85!)
		Me.Ferdig.Name = "Ferdig"
		Me.Ferdig.OutputFormat = Nothing
		Me.Ferdig.Size = New System.Drawing.SizeF(1.082639!, 0.1972222!)
		Me.Ferdig.Text = Nothing
		'
		'Klokke
		'
		Me.Klokke.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Klokke.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Klokke.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Klokke.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Klokke.DistinctField = Nothing
		Me.Klokke.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Klokke.Location = New System.Drawing.PointF(4.85!, 1.1!)
		Me.Klokke.Name = "Klokke"
		Me.Klokke.OutputFormat = Nothing
		Me.Klokke.Size = New System.Drawing.SizeF(1.082639!, 0.1965278!)
		Me.Klokke.Text = Nothing
		'
		'Label6
		'
		Me.Label6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Label6.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.Label6.HyperLink = Nothing
		Me.Label6.Location = New System.Drawing.PointF(0.1!, 1.7!)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.SizeF(1.18125!, 0.1972222!)
		Me.Label6.Text = "Pasient/referanse:"
		'
		'PasRef
		'
		Me.PasRef.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.PasRef.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.PasRef.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.PasRef.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.PasRef.DistinctField = Nothing
		Me.PasRef.Font = New System.Drawing.Font("Arial", 10.0!)
		Me.PasRef.Location = New System.Drawing.PointF(1.35!, 1.7!)
		Me.PasRef.Name = "PasRef"
		Me.PasRef.OutputFormat = Nothing
		Me.PasRef.Size = New System.Drawing.SizeF(5.511806!, 0.1972222!)
		Me.PasRef.Text = Nothing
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
		Me.Line4.Y1 = 1.96875!
		Me.Line4.Y2 = 1.96875!
		'
		'PageFooter
		'
		Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line3, Me.Sidenr, Me.Firma})
		Me.PageFooter.Height = 0.25!
		Me.PageFooter.Name = "PageFooter"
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
		Me.Line3.Y1 = 0!
		Me.Line3.Y2 = 0!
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
		Me.Sidenr.Location = New System.Drawing.PointF(5.1!, 0.03!)
		Me.Sidenr.Name = "Sidenr"
		Me.Sidenr.OutputFormat = Nothing
		Me.Sidenr.Size = New System.Drawing.SizeF(1.870139!, 0.1965278!)
		Me.Sidenr.Text = Nothing
		'
		'Firma
		'
		Me.Firma.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Firma.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Firma.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Firma.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Firma.DistinctField = Nothing
		Me.Firma.Font = New System.Drawing.Font("Arial", 8.0!)
		Me.Firma.Location = New System.Drawing.PointF(0.1!, 0.03!)
		Me.Firma.Name = "Firma"
		Me.Firma.OutputFormat = Nothing
		Me.Firma.Size = New System.Drawing.SizeF(3.050694!, 0.1965278!)
		Me.Firma.Text = "Field1"
		'
		'GroupHeader1
		'
		Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Line1, Me.Varenr1, Me.Tekst1, Me.Utfort1, Me.Dato1})
		Me.GroupHeader1.DataField = "Journal.VareNr"
		Me.GroupHeader1.Height = 0.3222222!
		Me.GroupHeader1.KeepTogether = True
		Me.GroupHeader1.Name = "GroupHeader1"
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
		Me.Line1.Y1 = 0.2951389!
		Me.Line1.Y2 = 0.2951389!
		'
		'Varenr1
		'
		Me.Varenr1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Varenr1.DataField = "Journal.VareNr"
		Me.Varenr1.DistinctField = Nothing
		Me.Varenr1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Varenr1.Location = New System.Drawing.PointF(0.1!, 0.05!)
		Me.Varenr1.Name = "Varenr1"
		Me.Varenr1.OutputFormat = Nothing
		Me.Varenr1.Size = New System.Drawing.SizeF(0.9840278!, 0.1965278!)
		Me.Varenr1.Text = "Journal.VareNr"
		'
		'Tekst1
		'
		Me.Tekst1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Tekst1.DataField = "Journal.Tekst"
		Me.Tekst1.DistinctField = Nothing
		Me.Tekst1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Tekst1.Location = New System.Drawing.PointF(1.15!, 0.05!)
		Me.Tekst1.Name = "Tekst1"
		Me.Tekst1.OutputFormat = Nothing
		Me.Tekst1.Size = New System.Drawing.SizeF(3.149306!, 0.1965278!)
		Me.Tekst1.Text = "Journal.Tekst"
		'
		'Utfort1
		'
		Me.Utfort1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Utfort1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Utfort1.HyperLink = Nothing
		Me.Utfort1.Location = New System.Drawing.PointF(4.95!, 0.05!)
		Me.Utfort1.Name = "Utfort1"
		Me.Utfort1.Size = New System.Drawing.SizeF(0.6888889!, 0.1965278!)
		Me.Utfort1.Text = "Utført av:"
		'
		'Dato1
		'
		Me.Dato1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
		Me.Dato1.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
		Me.Dato1.HyperLink = Nothing
		Me.Dato1.Location = New System.Drawing.PointF(6!, 0.05!)
		Me.Dato1.Name = "Dato1"
		Me.Dato1.Size = New System.Drawing.SizeF(0.4923611!, 0.1965278!)
		Me.Dato1.Text = "Dato"
		'
		'GroupFooter1
		'
		Me.GroupFooter1.Height = 0.0!
		Me.GroupFooter1.KeepTogether = True
		Me.GroupFooter1.Name = "GroupFooter1"
		'
		'rpt_ArbKort
		'
		Me.DataSource = New DataDynamics.ActiveReports.DataSources.OleDBDataSource("", "" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "", 30)
		Me.PageSettings.Margins.Bottom = 0.5!
		Me.PageSettings.Margins.Left = 0.5!
		Me.PageSettings.Margins.Right = 0.5!
		Me.PageSettings.Margins.Top = 0.5!
		Me.PageSettings.PaperHeight = 11.69!
		Me.PageSettings.PaperWidth = 8.27!
		Me.PrintWidth = 7.065972!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.GroupHeader1)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.GroupFooter1)
		Me.Sections.Add(Me.PageFooter)
		CType(Me.Utfort2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Dato2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Varenr2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Tekst2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Jobbnr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Dato, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Ferdig, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Klokke, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Label6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.PasRef, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Sidenr, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Firma, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Varenr1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Tekst1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Utfort1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Dato1, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

End Class
