<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rpt_OrdreKunde
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private lblHeader As DataDynamics.ActiveReports.Label
    Private txtKunde, txtJobbNr, txtInnmeldt, txtFerdig, txtPasNavn, txtStatus, txtSum As DataDynamics.ActiveReports.TextBox
    Private txtKundeAnt, txtKundeSum, txtTotAnt, txtTotSum, Firma, Sidenr As DataDynamics.ActiveReports.TextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One Detail line shows, by turns, a customer heading (txtKunde), an order, or the customer's
    ''' sum (txtKundeAnt, txtKundeSum); Detail_Format makes the one in turn visible.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim F8 As New System.Drawing.Font("Arial", 8.0!), F8B As New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Dim Ln = Function(Name As String, Y As Single) New DataDynamics.ActiveReports.Line With {.Name = Name, .X1 = 0!, .X2 = 7.07!, .Y1 = Y, .Y2 = Y, .LineWeight = 1.0!}
        Me.lblHeader = New DataDynamics.ActiveReports.Label With {.Name = "lblHeader", .Left = 0!, .Top = 0!, .Width = 7.07!, .Height = 0.3!, .Font = New System.Drawing.Font("Arial", 14.0!), .Text = "Nota pr. kunde i perioden"}
        Me.txtKunde = Tb("txtKunde", 0!, 0.05!, 7.07!, New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold))
        Me.txtJobbNr = Tb("txtJobbNr", 0.1!, 0!, 0.7!, F8)
        Me.txtInnmeldt = Tb("txtInnmeldt", 0.85!, 0!, 0.8!, F8)
        Me.txtFerdig = Tb("txtFerdig", 1.7!, 0!, 0.8!, F8)
        Me.txtPasNavn = Tb("txtPasNavn", 2.55!, 0!, 2.3!, F8)
        Me.txtStatus = Tb("txtStatus", 4.9!, 0!, 1.2!, F8)
        Me.txtSum = Tb("txtSum", 6.15!, 0!, 0.92!, F8, DataDynamics.ActiveReports.TextAlignment.Right)
        Me.txtKundeAnt = Tb("txtKundeAnt", 2.55!, 0!, 3.5!, F8B)
        Me.txtKundeSum = Tb("txtKundeSum", 6.15!, 0!, 0.92!, F8B, DataDynamics.ActiveReports.TextAlignment.Right)
        Me.txtTotAnt = Tb("txtTotAnt", 2.55!, 0.1!, 3.5!, F8B)
        Me.txtTotSum = Tb("txtTotSum", 6.15!, 0.1!, 0.92!, F8B, DataDynamics.ActiveReports.TextAlignment.Right)
        Me.Firma = Tb("Firma", 0!, 0.03!, 3.5!, F8)
        Me.Sidenr = Tb("Sidenr", 5.0!, 0.03!, 2.07!, F8, DataDynamics.ActiveReports.TextAlignment.Right)
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader With {.Name = "PageHeader", .Height = 0.72!}
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader, Lb("Jobb nr.", 0.1!, 0.7!), Lb("Innmeldt", 0.85!, 0.8!), Lb("Ferdig", 1.7!, 0.8!),
            Lb("Pasient", 2.55!, 2.3!), Lb("Status", 4.9!, 1.2!), Lb("Sum", 6.15!, 0.92!, DataDynamics.ActiveReports.TextAlignment.Right), Ln("Line1", 0.68!)})
        Me.Detail = New DataDynamics.ActiveReports.Detail With {.Name = "Detail", .Height = 0.2!, .KeepTogether = True}
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde, Me.txtJobbNr, Me.txtInnmeldt, Me.txtFerdig, Me.txtPasNavn, Me.txtStatus, Me.txtSum, Me.txtKundeAnt, Me.txtKundeSum})
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter With {.Name = "ReportFooter", .Height = 0.35!}
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Ln("Line2", 0.05!), Me.txtTotAnt, Me.txtTotSum})
        Me.PageFooter = New DataDynamics.ActiveReports.PageFooter With {.Name = "PageFooter", .Height = 0.25!}
        Me.PageFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Ln("Line3", 0!), Me.Firma, Me.Sidenr})
        Me.PageSettings.Margins.Top = 0.5!
        Me.PageSettings.Margins.Bottom = 0.5!
        Me.PageSettings.Margins.Left = 0.5!
        Me.PageSettings.Margins.Right = 0.5!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 7.07!
        Me.Sections.Add(Me.PageHeader)
        Me.Sections.Add(Me.Detail)
        Me.Sections.Add(Me.ReportFooter)
        Me.Sections.Add(Me.PageFooter)
    End Sub

    Private Shared Function Tb(ByVal Name As String, ByVal X As Single, ByVal Y As Single, ByVal W As Single, ByVal F As System.Drawing.Font, Optional ByVal A As DataDynamics.ActiveReports.TextAlignment = DataDynamics.ActiveReports.TextAlignment.Left) As DataDynamics.ActiveReports.TextBox
        Return New DataDynamics.ActiveReports.TextBox With {.Name = Name, .Left = X, .Top = Y, .Width = W, .Height = 0.2!, .Font = F, .Alignment = A}
    End Function

    ''' <summary>A column heading of the page header.</summary>
    Private Shared Function Lb(ByVal Text As String, ByVal X As Single, ByVal W As Single, Optional ByVal A As DataDynamics.ActiveReports.TextAlignment = DataDynamics.ActiveReports.TextAlignment.Left) As DataDynamics.ActiveReports.Label
        Return New DataDynamics.ActiveReports.Label With {.Name = "lbl" & Text, .Text = Text, .Left = X, .Top = 0.45!, .Width = W, .Height = 0.2!, .Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold), .Alignment = A}
    End Function

End Class
