''' <summary>
''' Prints one invoice, credit note or invoice copy, selected by FaktID, with a bottom payment slip.
''' ReportStart sets the printer and the sender address, and binds an OLE DB source whose rows are
''' ordered by JobbNr. PageHeader picks the title and the subreports. GroupFooter1 queries the
''' database for the discount, on-account payments and any fee, and leaves the grand total in
''' TotalSum. PageFooter then reads TotalSum to fill the slip, so FaktID and the flags must be set
''' before the report runs.
''' </summary>
Public Class rpt_SamleFaktura
    ''' <summary>
    ''' Key for every query in this report; the header subreports also receive it or the customer
    ''' derived from it.
    ''' </summary>
    Public FaktID As Long
    Public KID As Long
    Public Kreditnota As Boolean
    Public Kopi As Boolean
    Public SpesOrdre As Boolean = False
    Public UseVis As Boolean = False
    ''' <summary>
    ''' Written by GroupFooter1_Format and read by PageFooter_Format; it holds the amount to pay,
    ''' including discount, on-account amounts and the fee.
    ''' </summary>
    Private TotalSum As Double
    Private FaktSum As Double
    Private MvaSum As Double
    Private NonMvaSum As Double
    Private MvaBel As Double
    Private RabPro As Single
    Private RabHon As Double
    Private FaktHon As Double
    Private Diskfile As String
    Private rsFakt As ADODB.Recordset
    Private rsJour As ADODB.Recordset

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        ' The slip fields are filled only for a positive total; for zero or a credit they keep
        ' their designed text.
        If TotalSum > 0 Then
            txtKroner.Text = Format(TotalSum, "Fixed")
            ' Fixed format always gives two decimals, so dropping the last three characters leaves
            ' the whole crowns; 1234.50 gives Kr "1234" and Ore "50".
            Kr.Text = Microsoft.VisualBasic.Left(txtKroner.Text, Len(txtKroner.Text) - 3)
            Ore.Text = Microsoft.VisualBasic.Right(txtKroner.Text, 2)
            Konto.Text = BStr(Firm.rs.Fields("Bankgiro").Value)
            ' The check-digit field is filled only when the bound Ocr value produced text.
            If Len(txtOcr.Text) > 0 And TotalSum > 0 Then
                txtModulus.Text = MakeNCheckOCR(TotalSum)
            End If
        End If
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
    End Sub
    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Dim rs As ADODB.Recordset
        Dim Akonto As Double
        ' FantRabPro ends the loop early; the local RabPro stays 0 when no row has a positive
        ' percentage, which later hides the discount block.
        Dim FantRabPro As Boolean = False
        Dim RabPro As Single
        txtFakturaTekst.Text = Firm.FakturaTekst(Firm.ID)
        txtDekl.Text = Firm.Deklarasjon(Firm.ID)
        rs = New ADODB.Recordset
        rs.Open("Select * From SamleFaktura Where FaktID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' The loop stops at the first row with a positive RabPro. FantRabPro only marks that one was
        ' found.
        While rs.EOF = False And FantRabPro = False
            If BNum(rs.Fields("RabPro").Value) > 0 Then
                ' The Single local keeps a fractional percentage. This local hides
                ' the Single field of the same name.
                RabPro = BNum(rs.Fields("RabPro").Value)
                FantRabPro = True
            End If
            rs.MoveNext()
        End While
        ' KID is refreshed from the invoice each time the group footer is formatted.
        KID = Kunde.KundeIDAvFaktID(FaktID)
        Akonto = 0
        rs.Close()
        rs = New ADODB.Recordset
        ' Adds up Hon over all bank-code journal rows with CodeX=1 on this invoice; the total is
        ' shown as the on-account amount.
        rs.Open("Select * From Journal Where Kode=" & oKodeBank & " AND CodeX=1 AND FaktID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While rs.EOF = False
            Akonto = Akonto + BNum(rs.Fields("Hon").Value)
            rs.MoveNext()
        End While
        ' A zero total hides the on-account label and box, so no empty line appears.
        If Akonto <> 0 Then
            lblAkonto.Visible = True
            txtAkonto.Visible = True
            txtAkonto.Text = Format(Akonto, "Fixed")
        Else
            lblAkonto.Visible = False
            txtAkonto.Visible = False
            txtAkonto.Text = "0"
        End If
        rs.Close()
        rs = New ADODB.Recordset
        ' One aggregate row for the invoice gives the VAT and non-VAT fees and the discount
        ' amounts over all its lines.
        rs.Open("SELECT SUM(MvaHon) AS MvaHon, SUM(NonMvaHon) AS NonMvahon, SUM(MvaRabBel) AS MvaRabBel, SUM(NonMvaRabBel) AS NonMvaRabBel FROM SamleFaktura WHERE (FaktID = " & FaktID & ")", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            txtNetto.Text = Format(BNum(rs.Fields("MvaHon").Value) + BNum(rs.Fields("NonMvaHon").Value), "Fixed")
            ' The amount is negated before Format, so the
            ' two-decimal format is kept: 12.50 becomes -12.50.
            txtMvaRabBel.Text = Format(BNum(rs.Fields("MvaRabBel").Value) * (-1), "Fixed")
            txtNonMvaRabBel.Text = Format(BNum(rs.Fields("NonMvaRabBel").Value) * (-1), "Fixed")
            txtRab.Text = Format((BNum(rs.Fields("MvaRabBel").Value) + BNum(rs.Fields("NonMvaRabBel").Value)) * (-1), "Fixed")
            ' This is the VAT on the discount. Example: MvaRabBel 50 with MvaSats 25 gives -12.50.
            txtMvaBel.Text = Format(BNum(rs.Fields("MvaRabBel").Value) / 100 * Firm.MvaSats * (-1), "Fixed")
            ' The three negated amounts are read back from their formatted text and added.
            ' Example: MvaRabBel 50, NonMvaRabBel 20, MvaSats 25 give -50 + -20 + -12.50 = -82.50.
            txtRabSum.Text = Format(BNum(txtMvaRabBel.Text) + BNum(txtNonMvaRabBel.Text) + BNum(txtMvaBel.Text), "Fixed")
            ' Algebraically TextBox4 + txtRabSum + Akonto. With TextBox4 1000, txtRabSum -82.50
            ' and Akonto -200 this gives 717.50.
            TotalSum = BNum(TextBox4.Text) - (BNum(txtRabSum.Text) * -1) - BNum(Akonto) * -1
            txtTotalsum.Text = Format(TotalSum, "Fixed")
        Else
            txtNetto.Text = Format(0, "Fixed")
            txtMvaRabBel.Text = Format(0, "Fixed")
            txtNonMvaRabBel.Text = Format(0, "Fixed")
            txtMvaBel.Text = Format(0, "Fixed")
            TotalSum = 0
            txtTotalsum.Text = Format(0, "Fixed")
            txtRab.Text = Format(0, "Fixed")
            txtMvaBel.Text = Format(0, "Fixed")
            txtRabSum.Text = Format(0, "Fixed")
        End If
        ' Only visibility depends on the percentage; the discount fields above are filled either
        ' way.
        If RabPro > 0 Then
            ' With RabPro 10 the label reads "Rabatt samlefaktura 10%".
            lblRab2.Text = "Rabatt samlefaktura " & RabPro & "%"
            lblRab1.Visible = True
            lblRab2.Visible = True
            txtNetto.Visible = True
            txtRab.Visible = True
            txtMvaRabBel.Visible = True
            txtNonMvaRabBel.Visible = True
            txtMvaBel.Visible = True
            txtRabSum.Visible = True
        Else
            lblRab1.Visible = False
            lblRab2.Visible = False
            txtNetto.Visible = False
            txtRab.Visible = False
            txtMvaRabBel.Visible = False
            txtNonMvaRabBel.Visible = False
            txtMvaBel.Visible = False
            txtRabSum.Visible = False
        End If
        rs.Close()
        rs = New ADODB.Recordset
        rs.Open("Select * From Journal Where FaktID=" & FaktID & " AND Kode=" & oKodeGebyr, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Only the first fee row for the invoice is read; further fee rows are not shown or added.
        If rs.EOF = False Then
            lblFaktGebyr.Visible = True
            txtGebyrBel.Visible = True
            txtGebyrMvaBel.Visible = True
            txtGebyrNonMvaBel.Visible = True
            txtGebyrSum.Visible = True
            ' The Mva flag picks the column for Hon: non-VAT box for False, VAT box for True. The
            ' other box is hidden and set to 0. The sum is Hon + MvaBel in both cases.
            If rs.Fields("Mva").Value = False Then
                txtGebyrBel.Visible = False
                txtGebyrBel.Text = 0
                txtGebyrNonMvaBel.Text = Format(BNum(rs.Fields("Hon").Value), "Fixed")
                txtGebyrMvaBel.Text = Format(BNum(rs.Fields("MvaBel").Value), "Fixed")
                txtGebyrSum.Text = Format(BNum(rs.Fields("Hon").Value) + BNum(rs.Fields("MvaBel").Value), "Fixed")
            Else
                txtGebyrNonMvaBel.Visible = False
                txtGebyrNonMvaBel.Text = 0
                txtGebyrBel.Text = Format(BNum(rs.Fields("Hon").Value), "Fixed")
                txtGebyrMvaBel.Text = Format(BNum(rs.Fields("MvaBel").Value), "Fixed")
                txtGebyrSum.Text = Format(BNum(rs.Fields("Hon").Value) + BNum(rs.Fields("MvaBel").Value), "Fixed")
            End If
            ' The fee goes on top of the total from the discount step. Example: 717.50 plus Hon 50
            ' and MvaBel 12.50 gives 780.00.
            TotalSum = TotalSum + BNum(rs.Fields("Hon").Value) + BNum(rs.Fields("MvaBel").Value)
            txtTotalsum.Text = Format(TotalSum, "Fixed")
        End If
        rs.Close()

    End Sub
    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        ' A new header subreport is built for each page, for the customer of this invoice.
        Dim Rpt As New rpt_FaktOrdreHead
        Rpt.KID = Kunde.KundeIDAvFaktID(FaktID)
        SubReport.Report = Rpt
        ' Kreditnota takes precedence over Kopi. For a credit note, GroupFooter2 visibility is
        ' left as it is.
        If Kreditnota = True Then
            Label1.Text = "Kreditnota"
        Else
            If Kopi = True Then
                Label1.Text = "Fakturakopi"
                ' Only a copy shows GroupFooter2, with a subreport listing the lines of this
                ' invoice.
                GroupFooter2.Visible = True
                Dim Rpt2 As New rpt_SamleFakturaSub
                Rpt2.FaktID = FaktID
                SubReport1.Report = Rpt2
            Else
                Label1.Text = "Faktura"
                GroupFooter2.Visible = False
            End If
        End If
    End Sub
    Private Sub rpt_SamleFaktura_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim DA As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        ' Printer settings must be applied before the report lays out pages.
        Prn.SettPrinter2(Me, "rptFaktura", False)
        C12.Text = BStr(Firm.Navn)
        C22.Text = BStr(Firm.Adr1)
        C32.Text = BStr(Firm.Adr2)
        ' The postal code is followed by the place name looked up for it.
        C42.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)
        DA.ConnectionString = ConStr
        ' Each TSkjema row linked through SamleFaktura.OrdreID gives one detail row, with invoice
        ' and customer address columns joined on. Only rows for this invoice are kept, sorted by
        ' JobbNr.
        DA.SQL = "SELECT TSkjema.JobbNr, TSkjema.PasNavn, TSkjema.Ferdig, SamleFaktura.*, Faktura.Nr, Faktura.Dato, Faktura.Forfall, Faktura.Ocr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Adr2, Kontakt.Post, Kontakt.Kundenr, PostNr.Poststedsnavn FROM PostNr FULL OUTER JOIN Kontakt RIGHT OUTER JOIN SamleFaktura RIGHT OUTER JOIN TSkjema ON SamleFaktura.OrdreID = TSkjema.ID LEFT OUTER JOIN Faktura ON SamleFaktura.FaktID = Faktura.ID ON Kontakt.ID = Faktura.KID ON PostNr.Postnr = Kontakt.Post WHERE (Faktura.ID = " & FaktID & ") ORDER BY TSkjema.JobbNr"
        Me.DataSource = DA
        ' With SpesOrdre set, SamleNota is called with this invoice and True after the data source
        ' is bound.
        If SpesOrdre Then Rpt.SamleNota(FaktID, True)
    End Sub

End Class
