<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class rptSamleNota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail As DataDynamics.ActiveReports.Detail
    Private WithEvents ReportFooter As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
    Private lblHeader As DataDynamics.ActiveReports.Label
    Private txtKunde, txtFaktDato, txtOrdre, txtVareNr, txtTekst, txtAnt, txtPris, txtRabatt, txtHon As DataDynamics.ActiveReports.TextBox
    Private txtOrdreTekst, txtOrdreSum, txtTotTekst, txtTotSum, Firma, Sidenr As DataDynamics.ActiveReports.TextBox

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' One Detail line shows, by turns, an order heading (txtOrdre), a product line, or the order's
    ''' sum (txtOrdreTekst, txtOrdreSum); Detail_Format makes the one in turn visible.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim F8 As New System.Drawing.Font("Arial", 8.0!), F8B As New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold)
        Dim F10 As New System.Drawing.Font("Arial", 10.0!), Rt = DataDynamics.ActiveReports.TextAlignment.Right
        Dim Ln = Function(Name As String, Y As Single) New DataDynamics.ActiveReports.Line With {.Name = Name, .X1 = 0!, .X2 = 7.07!, .Y1 = Y, .Y2 = Y, .LineWeight = 1.0!}
        Me.lblHeader = New DataDynamics.ActiveReports.Label With {.Name = "lblHeader", .Left = 0!, .Top = 0!, .Width = 7.07!, .Height = 0.3!, .Font = New System.Drawing.Font("Arial", 14.0!), .Text = "Spesifikasjon av faktura"}
        Me.txtKunde = Tb("txtKunde", 0!, 0.4!, 4.5!, F10)
        Me.txtFaktDato = Tb("txtFaktDato", 4.6!, 0.4!, 2.47!, F10, Rt)
        Me.txtOrdre = Tb("txtOrdre", 0!, 0.05!, 7.07!, New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold))
        Me.txtVareNr = Tb("txtVareNr", 0.3!, 0!, 0.9!, F8)
        Me.txtTekst = Tb("txtTekst", 1.25!, 0!, 2.9!, F8)
        Me.txtAnt = Tb("txtAnt", 4.2!, 0!, 0.5!, F8, Rt)
        Me.txtPris = Tb("txtPris", 4.75!, 0!, 0.8!, F8, Rt)
        Me.txtRabatt = Tb("txtRabatt", 5.6!, 0!, 0.5!, F8, Rt)
        Me.txtHon = Tb("txtHon", 6.15!, 0!, 0.92!, F8, Rt)
        Me.txtOrdreTekst = Tb("txtOrdreTekst", 1.25!, 0!, 4.85!, F8B, Rt)
        Me.txtOrdreSum = Tb("txtOrdreSum", 6.15!, 0!, 0.92!, F8B, Rt)
        Me.txtTotTekst = Tb("txtTotTekst", 1.25!, 0.1!, 4.85!, F8B, Rt)
        Me.txtTotSum = Tb("txtTotSum", 6.15!, 0.1!, 0.92!, F8B, Rt)
        Me.Firma = Tb("Firma", 0!, 0.03!, 3.5!, F8)
        Me.Sidenr = Tb("Sidenr", 5.0!, 0.03!, 2.07!, F8, Rt)
        Me.PageHeader = New DataDynamics.ActiveReports.PageHeader With {.Name = "PageHeader", .Height = 1.02!}
        Me.PageHeader.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.lblHeader, Me.txtKunde, Me.txtFaktDato, Lb("Varenr", 0.3!, 0.9!), Lb("Tekst", 1.25!, 2.9!),
            Lb("Ant", 4.2!, 0.5!, Rt), Lb("Pris", 4.75!, 0.8!, Rt), Lb("Rabatt", 5.6!, 0.5!, Rt), Lb("Beløp", 6.15!, 0.92!, Rt), Ln("Line1", 0.98!)})
        Me.Detail = New DataDynamics.ActiveReports.Detail With {.Name = "Detail", .Height = 0.2!, .KeepTogether = True}
        Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtOrdre, Me.txtVareNr, Me.txtTekst, Me.txtAnt, Me.txtPris, Me.txtRabatt, Me.txtHon, Me.txtOrdreTekst, Me.txtOrdreSum})
        Me.ReportFooter = New DataDynamics.ActiveReports.ReportFooter With {.Name = "ReportFooter", .Height = 0.35!}
        Me.ReportFooter.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Ln("Line2", 0.05!), Me.txtTotTekst, Me.txtTotSum})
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
        Return New DataDynamics.ActiveReports.Label With {.Name = "lbl" & Text, .Text = Text, .Left = X, .Top = 0.75!, .Width = W, .Height = 0.2!, .Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Bold), .Alignment = A}
    End Function

End Class
