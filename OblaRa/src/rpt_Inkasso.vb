''' <summary>
''' Builds a collection notice for one invoice. At report start it fills two copies of the company
''' address, sets the heading from the reminder status and binds a query for the invoice's customer
''' and its journal lines with the sent-to-collection code. Each page footer splits the summed
''' amount into kroner and øre and adds the bank giro account.
''' </summary>
Public Class rpt_Inkasso

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        With Me
            .Kroner.Text = Format(BNum(Sum.Text), "Fixed")
            ' Fixed always gives two decimals, so 1234.5 becomes 1234.50, yielding 1234 kroner and
            ' 50 øre.
            .Kr.Text = Left(.Kroner.Text, Len(Kroner.Text) - 3)
            .Ore.Text = Right(.Kroner.Text, 2)
            .Konto.Text = BStr(Firm.rs.Fields("Bankgiro").Value)
        End With
    End Sub

    Private Sub rpt_Inkasso_ReportStart(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ReportStart
        Dim rptDs As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        Prn.SettPrinter2(Me, "rptFaktura", False)

        C1.Text = BStr(Firm.Navn)
        C2.Text = BStr(Firm.Adr1)
        C3.Text = BStr(Firm.Adr2)
        C4.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)

        C12.Text = BStr(Firm.Navn)
        C22.Text = BStr(Firm.Adr1)
        C32.Text = BStr(Firm.Adr2)
        C42.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)

        rptDs.ConnectionString = ConStr

        Try

            lblOverskrift.Text = Fakt.InkassoOverskrift(PurreStatus)

            ' The WHERE on Journal.Kode keeps only journal rows with that code.
            rptDs.SQL = "SELECT Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, " & _
                     "Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Faktura.ID, Faktura.InkassoDato, Faktura.InkassoForfall, Journal.Kode " & _
                     "FROM (Faktura LEFT JOIN Journal ON Faktura.ID = Journal.FaktID) LEFT JOIN (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) ON Faktura.KID = Kontakt.ID " & _
                     "WHERE (((Faktura.ID)=" & FaktID & ") AND ((Journal.Kode)=" & oKodeSendtInkasso & ")) "

            Me.DataSource = rptDs


        Catch Ex As Exception
            ' If anything fails before the assignment above, the report gets no data source.
            MessageBox.Show(Ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
End Class
