' Prints an order note for one treatment form, identified by TSkjemaID, by filling ActiveReports
' sections from their Format events. ReportStart binds the detail rows to the form's Journal lines
' and scans them first to set HarRabatt, which the group header later reads. The headers fill
' form, customer and patient fields from TSkjema. Each Detail_Format adds its line fee to MvaHon
' or NonMvaHon, and GroupFooter1 turns those two running totals into the sum, VAT and total. The
' report footer fills its legend pictures and calls SettTenner when graphics are shown.
Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format
        Dim rpt As New rpt_FaktOrdreHead
        ' The header subreport gets the customer ID looked up from the form ID.
        rpt.KID = Kunde.KundeIDAvTSkjemaID(TSkjemaID)

        SubReport.Report = rpt

        txtDekl.Text = Firm.Deklarasjon(Firm.ID)

        Dim Rs As New ADODB.Recordset
        ' The form ID is concatenated into the SQL, and the fields are read from the first
        ' returned row.
        Rs.Open("Select * From TSkjema Where ID=" & TSkjemaID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        txtDato.Text = dFormat(Rs.Fields("Ferdig").Value)
        txtRef.Text = BStr(Rs.Fields("Referanse").Value)
        txtNo.Text = BStr(Rs.Fields("JobbNr").Value)
        Rs.Close()

        txtKundenr.Text = Kunde.KundeNrAvTSkjemaID(TSkjemaID)

        ' Only the price-quote status changes the heading; every other status prints plain
        ' "Ordre".
        Select Case OrdreStatus
            Case mod_Main.Ordrestatus.nPrisTilbud ' Prisanmodning
                Label1.Text = "Ordre/Pristilbud"
            Case Else
                Label1.Text = "Ordre"
        End Select

        ' The NDC image follows the firm's NDC flag.
        If Firm.NDC = True Then
            imgNDC.Visible = True
        Else
            imgNDC.Visible = False
        End If

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format

        SideNr.Text = "Side " & PageNumber
        ' Now gives the date and time at which each page footer is formatted.
        txtUtskdato.Text = "Utskriftsdato: " & Now

    End Sub

    Private Sub rpt_Nota_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Dim DataSource As New DataDynamics.ActiveReports.DataSources.OleDBDataSource
        Dim Rs As ADODB.Recordset

        ' The printer is set up before the data source is bound.
        Prn.SettPrinter2(Me, "rptOrdre", False)

        DataSource.ConnectionString = ConStr
        VisGrafikk(Wkr.UseGrafikk)
        ' This selects only goods, supplement and work lines of this form, ordered by Journal.ID
        ' so lines print in entry order.
        DataSource.SQL = "SELECT Journal.ID, Journal.VareNr, Journal.Batch, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Hon, Journal.Mva, Journal.MvaSats, Journal.Rabatt, Journal.Kode FROM Journal WHERE (((Journal.Kode) = " & oKodeVare & " Or (Journal.Kode) = " & oKodeTillegg & " Or (Journal.Kode) = " & oKodeArbeid & ") And ((Journal.TSkjemaID) = " & TSkjemaID & ")) ORDER BY Journal.ID, Journal.TSkjemaID"
        Me.DataSource = DataSource

        Rs = New ADODB.Recordset
        ' The same SQL is reopened on LabCon just to scan the rows: any line with Rabatt above
        ' zero sets HarRabatt before any section formats.
        Rs.Open(DataSource.SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        Do While Not Rs.EOF
            If Rs.Fields("Rabatt").Value > 0 Then HarRabatt = True
            Rs.MoveNext()
        Loop
        Rs.Close()
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        Dim Rs As New ADODB.Recordset

        Rs.Open("Select ID, Arbeid, NotaTekst, Farge,Kommentar From TSkjema Where ID=" & TSkjemaID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If Not Rs.EOF Then
            txtNotaTekst.Text = BStr(Rs.Fields("Kommentar").Value)
            txtFarge.Text = BStr(Rs.Fields("Farge").Value)
        Else
            txtNotaTekst.Text = ""
            txtFarge.Text = ""
        End If

        Rs.Close()

        ' Example: MvaHon 1000, NonMvaHon 200 and MvaSats 25 give Sum 1200, VAT 1000/100*25 = 250
        ' and total 1450. VAT is charged on MvaHon only, and the total is parsed back from the two
        ' formatted texts through BNum.
        If BNum(MvaHon) + BNum(NonMvaHon) > 0 Then
            Sum.Text = Format(BNum(MvaHon) + BNum(NonMvaHon), "Currency")
            txtMvaSum.Text = Format(BNum(MvaHon) / 100 * Firm.MvaSats, "Currency")
            txtTotalsum.Text = Format(BNum(Sum.Text) + BNum(txtMvaSum.Text), "Currency")
        Else
            ' If the combined fees are zero or negative, all three fields show 0.
            Sum.Text = 0
            txtMvaSum.Text = 0
            txtTotalsum.Text = 0
        End If
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' A positive TextBox3 value makes both it and Label5 visible for this row.
        If BNum(TextBox3.Text) > 0 Then
            Label5.Visible = True
            TextBox3.Visible = True
            System.Windows.Forms.Application.DoEvents()
        Else
            TextBox3.Visible = False
        End If

        ' The VAT checkbox decides which running total this line's fee joins, so each fee is
        ' counted once, in one of the two.
        If chkMva.Checked Then
            txtMva.Text = txtMvaSats.Text & "%"
            MvaHon = MvaHon + BNum(txtHon.Text)
        Else
            txtMva.Text = ""
            NonMvaHon = NonMvaHon + BNum(txtHon.Text)
        End If

        ' Each detail row gets a new subreport, linked by the row's Journal ID.
        Dim rpt As New rpt_NotaSub

        rpt.LinkId = txtID.Text
        SubReport2.Report = rpt

    End Sub

    Private Sub SettGrafikk(ByVal oTann As DataDynamics.ActiveReports.Picture, ByVal Kode As Long)

        ' Each legend code has its own icon, and any code not listed falls back to ico110.
        Select Case Kode
            Case oKodeBroledd
                oTann.Image = My.Resources.ico111.ToBitmap
            Case oKodeBropillar
                oTann.Image = My.Resources.ico102.ToBitmap
            Case oKodeImplantat
                oTann.Image = My.Resources.ico105.ToBitmap
            Case oKodeKrone
                oTann.Image = My.Resources.ico106.ToBitmap
            Case oKodePorselen
                oTann.Image = My.Resources.ico108.ToBitmap
            Case oKodeGull
                oTann.Image = My.Resources.ico104.ToBitmap
            Case oKodeProtese
                oTann.Image = My.Resources.ico109.ToBitmap
            Case oKodeEx
                oTann.Image = My.Resources.ico103.ToBitmap
            Case oKodeManglende
                oTann.Image = My.Resources.ico107.ToBitmap
            Case Else
                oTann.Image = My.Resources.ico110.ToBitmap
        End Select
    End Sub

    ''' <summary>
    ''' The tooth chart (ReportFooter1) prints only for users who work with the graphics.
    ''' </summary>
    Private Sub VisGrafikk(ByVal Vis As Boolean)
        ReportFooter1.Visible = Vis
    End Sub

    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' The query uses a parameter through rsAvID; if no row is found, the patient and work
        ' fields keep their previous text.
        Dim Rs As ADODB.Recordset = rsAvID("Select ID, PasNavn, Arbeid From TSkjema Where ID=?", TSkjemaID)
        If Not Rs.EOF Then
            txtPasient.Text = BStr(Rs.Fields("PasNavn").Value)
            txtArbeid.Text = BStr(Rs.Fields("Arbeid").Value)
        End If
        Rs.Close()
        ' The discount column head shows when any line of the order has a discount.
        Label5.Visible = HarRabatt
    End Sub

    Private Sub ReportFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter1.Format
        ' When graphics are off, the legend and tooth drawing are skipped.
        If Not ReportFooter1.Visible Then Exit Sub
        SettGrafikk(Picture1, oKodeBroledd)
        SettGrafikk(Picture2, oKodeBropillar)
        SettGrafikk(Picture3, oKodeImplantat)
        SettGrafikk(Picture4, oKodeKrone)
        SettGrafikk(Picture5, oKodePorselen)
        SettGrafikk(Picture6, oKodeGull)
        SettGrafikk(Picture7, oKodeProtese)
        SettGrafikk(Picture8, oKodeEx)
        SettGrafikk(Picture9, oKodeManglende)
        ' SettTenner runs after the nine legend pictures are set.
        SettTenner()
    End Sub

End Class
