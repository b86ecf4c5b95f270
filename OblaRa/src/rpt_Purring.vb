''' <summary>
''' Builds a payment reminder or collection notice for one invoice, selected by FaktID, with Inkasso
''' choosing which. ReportStart sets up the printer, fills the sender address, and binds an OLE DB
''' source that selects the invoice's journal lines for the chosen journal code. The caller must set
''' FaktID, Inkasso and Purrestatus before the report runs. PageHeader loads a logo from a file
''' path, which ReportEnd and Disposed delete. PageFooter splits the summed total into kroner and
''' øre for the payment fields.
''' </summary>
Public Class rpt_Purring

    Public ds As DataDynamics.ActiveReports.DataSources.OleDBDataSource
    Public FaktID As Long
    Public Inkasso As Boolean
    Public KID As Long
    Public Purrestatus As Int32
    Dim DiskFile As String

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' The "Fixed" format always gives two decimals, so 1234.5 becomes "1234.50". Dropping the
        ' last three characters gives "1234", and the last two give "50", whatever the decimal
        ' separator is.
        Kroner.Text = Format(BNum(Sum.Text), "Fixed")
        Kr.Text = Left$(Kroner.Text, Len(Kroner.Text) - 3)
        Ore.Text = Right$(Kroner.Text, 2)
        Konto.Text = BStr(Firm.rs.Fields("Bankgiro").Value)
    End Sub

    Private Sub rpt_Purring_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        Try
            ' Either handler may run first. The empty Catch hides the error when the file is
            ' already gone or DiskFile was never set.
            Kill(DiskFile)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rpt_Purring_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Try
            Kill(DiskFile)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rpt_Purring_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' This local ds hides the public ds field, so the field is not assigned here.
        Dim ds As New DataDynamics.ActiveReports.DataSources.OleDBDataSource()

        Prn.SettPrinter2(Me, "rptFaktura", False)

        'Adressefelter
        C1.Text = Bstr(Firm.Navn)
        ' The same sender address goes into two sets of fields, C1–C4 and C12–C42.
        C2.Text = BStr(Firm.Adr1)
        C3.Text = BStr(Firm.Adr2)
        C4.Text = BStr(Firm.Post) + " " + FinnPostSted(Firm.Post)
        C12.Text = Bstr(Firm.Navn)
        C22.Text = BStr(Firm.Adr1)
        C32.Text = BStr(Firm.Adr2)
        C42.Text = BStr(Firm.Post) + " " + FinnPostSted(Firm.Post)


        'ds
        ds.ConnectionString = ConStr

        Try
            ' Inkasso switches the heading (taken from Purrestatus) and the date bindings to the
            ' Inkasso columns, and filters on oKodeInkasso. Otherwise the heading comes from the
            ' firm ID and rows are filtered on oKodePurring.
            If Inkasso Then
                lblOverskrift.Text = Fakt.InkassoOverskrift(Purrestatus)
                txtDato.DataField = "InkassoDato"
                txtForfall.DataField = "InkassoForfall"
                Field2.DataField = "InkassoDato"
                Field3.DataField = "InkassoForfall"
                Field15.DataField = "InkassoForfall"
                ds.SQL = "SELECT Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, " & _
            "Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Faktura.ID, Faktura.InkassoDato, Faktura.InkassoForfall, Journal.Kode " & _
            "FROM (Faktura LEFT JOIN Journal ON Faktura.ID = Journal.FaktID) LEFT JOIN (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) ON Faktura.KID = Kontakt.ID " & _
            "WHERE (((Faktura.ID)=" & FaktID & ") AND ((Journal.Kode)=" & oKodeInkasso & "))"
            Else
                lblOverskrift.Text = Fakt.PurreOverskrift(Firm.ID)
                ds.SQL = "SELECT Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, PostNr.Poststedsnavn, " & _
                "Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Faktura.ID, Faktura.PurreDato, Faktura.PurreForfall, Journal.Kode " & _
                "FROM (Faktura LEFT JOIN Journal ON Faktura.ID = Journal.FaktID) LEFT JOIN (Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr) ON Faktura.KID = Kontakt.ID " & _
                "WHERE (((Faktura.ID)=" & FaktID & ") AND ((Journal.Kode)=" & oKodePurring & "))"
            End If
            Me.DataSource = ds
        Catch e2 As Exception
            ' On failure the error is shown and the report is left with no data source.
            MessageBox.Show(e2.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' This runs for each page header, and DiskFile keeps only the latest path.
        DiskFile = Firm.GetLogoFromDatabase

        ' An empty path leaves the logo image unset.
        If Len(DiskFile) > 0 Then
            Me.imgLogo.Image = System.Drawing.Image.FromFile(DiskFile)

        End If
    End Sub

End Class
