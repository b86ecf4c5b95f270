''' <summary>
''' The reports as the program runs them (menu forms, cls_Rpt, invoicing), read back from the pages
''' of the preview window, or from the printer; and the rules of the report engine they rest on.
''' </summary>
Public Class RapportTests

    ''' <summary>Runs Jobb with previews on, as the main window would host them, and gives the text of
    ''' each preview window it opened (title, then the text of its pages).</summary>
    Private Function Forhåndsvis(ByVal Jobb As Action) As List(Of String)
        ' Forms left by earlier tests are disposed, so the previews found below come from Jobb
        ' only.
        For Each F As Form In Application.OpenForms.Cast(Of Form)().ToList()
            F.Dispose()
        Next
        ' Previews are turned on for both sections these reports use; the settings stay set after
        ' the test.
        For Each Seksjon As String In {"rptStandard", "rptFaktura"}
            SaveSetting(AppName, Seksjon, "Vis", "True")
        Next
        ' A plain MDI container hosts the previews, and the previews that Jobb opens are read
        ' below as its MDI children.
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        ' A message box on the way (an error the report caught) is answered and fails the test.
        Dim Dialoger As New List(Of String), Vakt As New Timer With {.Interval = 200}
        AddHandler Vakt.Tick, Sub()
                                  For Each D As Form In Application.OpenForms.Cast(Of Form)().Where(Function(F) F.Modal).ToList()
                                      Dialoger.Add(D.GetType().Name & " " & D.Text)
                                      D.DialogResult = DialogResult.OK
                                  Next
                              End Sub
        Vakt.Start()
        Try
            Jobb()
        Finally
            ' The watcher is disposed in Finally, even when Jobb throws, so no timer keeps closing
            ' dialogs in later tests.
            Vakt.Dispose()
        End Try
        ' This runs after Jobb, so an answered dialog still fails the test, with its type and text
        ' in the message.
        Assert.Empty(Dialoger)
        Dim Tekster As New List(Of String)
        For Each F As PreviewForm In Hoved.MdiChildren.OfType(Of PreviewForm)()
            Dim Dok = F.arv.Document
            ' The title comes first, then each text item on its own line. Tests can then look for
            ' a label followed by its value, e.g. "Sum ordre 22" and then the amount.
            Tekster.Add(F.Text & vbLf & String.Join(vbLf, Dok.Pages.SelectMany(Function(P) P.Items).Where(Function(I) I.Kind = DataDynamics.ActiveReports.Document.ItemKind.Text).Select(Function(I) I.Text)))
        Next
        ' Disposing the host also disposes the previews it holds.
        Hoved.Dispose()
        Return Tekster
    End Function

    Private Function Kunde(ByVal Firma As String, ByVal Nr As Integer) As Integer
        ' The address is "Gate " plus the number, e.g. "Gate 1001", so each customer's address can
        ' be found in a report.
        Return Ny("Kontakt", "Firma", Firma, "KundeNr", Nr, "Adr1", "Gate " & Nr, "Post", "0150", "PrisGruppe", 1)
    End Function

    ''' <summary>An order as the new-order dialog and the order window leave it: the order, its
    ''' head line (Kode 4000, holding the total) and one product line.</summary>
    Private Function Ordre(ByVal KID As Integer, ByVal WID As Integer, ByVal JobbNr As Integer, ByVal Innmeldt As Date, ByVal Sum As Double, Optional ByVal StatusID As Integer = CInt(Ordrestatus.nKlarTilFakturering)) As Integer
        ' Ferdig is two days after Innmeldt. PasNavn, Arbeid and the product line's number and
        ' text all carry JobbNr, so each order's rows can be told apart by it.
        Dim ID As Integer = Ny("TSkjema", "KID", KID, "WID", WID, "JobbNr", JobbNr, "Innmeldt", Innmeldt, "Ferdig", Innmeldt.AddDays(2),
                               "PasNavn", "Pasient " & JobbNr, "Arbeid", "Krone " & JobbNr, "StatusID", StatusID, "Sum", Sum)
        ' The head line holds the whole sum and is marked Fakturert.
        Ny("Journal", "KID", KID, "WID", WID, "TSkjemaID", ID, "JobbNr", JobbNr, "Kode", oKodeTSkjema, "Dato", Innmeldt, "Fakturert", True, "Hon", Sum, "Tekst", "Ordre nr. " & JobbNr)
        ' The product line is one unit at the whole sum, with a 25 % VAT rate.
        Ny("Journal", "KID", KID, "WID", WID, "TSkjemaID", ID, "JobbNr", JobbNr, "Kode", oKodeVare, "Dato", Innmeldt, "VareNr", "V" & JobbNr,
           "Tekst", "Vare " & JobbNr, "Ant", 1, "Pris", Sum, "Hon", Sum, "MvaSats", 25, "Status", "U")
        Return ID
    End Function

    <Fact>
    Sub KundelistenViserKundene()
        StartetDatabase()
        Kunde("Tannlege Aas", 1000)
        Kunde("Tannlege Berg", 1001)
        ' One preview is expected, since the customer list is a single report.
        Dim Vist = Forhåndsvis(Sub() Rpt.KundeListe())
        Assert.Single(Vist)
        Assert.Contains("Kundeliste", Vist(0))
        Assert.Contains("Tannlege Aas", Vist(0))
        Assert.Contains("Gate 1001", Vist(0))
    End Sub

    <Fact>
    Sub PrislistenViserPrisgruppenSomErValgt()
        StartetDatabase()
        Ny("Vare", "VareNr", "2010", "Tekst", "Metallkeramisk krone", "Pris1", 2500, "Pris2", 2300, "Pris3", 2100)
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptPrisliste
                                   f.Show()
                                   ' Index 1 selects the second price group, so 2300 appears and
                                   ' Pris1's 2500 does not.
                                   f.cboPrisGruppe.SelectedIndex = 1
                                   f.cmdOK.PerformClick()
                               End Sub)
        Assert.Contains("Metallkeramisk krone", Vist(0))
        Assert.Contains(Format(2300, "#,##0.00"), Vist(0))
        Assert.DoesNotContain(Format(2500, "#,##0.00"), Vist(0))
    End Sub

    ''' <summary>Also the engine's groups and summaries: a sum per worker (reset at each group)
    ''' and the period's total.</summary>
    <Fact>
    Sub ArbeidPerAnsattSummererHverAnsattOgPerioden()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        ' A second worker is added next to the 111111 of the other orders; the expected texts show
        ' 111111 as "Administrator".
        Dim Berit As Integer = Ny("Worker", "ID", 222222, "Navn", "Berit")
        Ordre(K, 111111, 1, #12/2/2026#, 1000)
        Ordre(K, 111111, 2, #12/3/2026#, 500)
        Ordre(K, Berit, 3, #12/3/2026#, 300)
        ' This order is dated in November, outside the period, so its 999 must not appear.
        Ordre(K, Berit, 4, #11/20/2026#, 999)
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptArbeidAnsatt
                                   f.Show()
                                   f.cboFra.Value = #12/1/2026#
                                   f.cboTil.Value = #12/31/2026#
                                   f.cmdOK.PerformClick()
                               End Sub)
        ' The expected lines, in order: the first worker's group, its two orders and its group sum
        ' of 1500; then Berit's group with 300 and its sum of 300; then the total of 1800.
        Dim Ventet = {"Administrator", Format(1000, "c"), Format(500, "c"), Format(1500, "c"), "Berit", Format(300, "c"), Format(300, "c"), Format(1800, "c")}
        ' Where keeps only the expected lines and leaves them in report order, so the assertion
        ' checks both the values and their order.
        Assert.Equal(Ventet, Vist(0).Split(vbLf).Where(Function(L) Ventet.Contains(L)))
        Assert.DoesNotContain(Format(999, "c"), Vist(0))
    End Sub

    ''' <summary>The period ends today as the date picker gives it (a date without time).</summary>
    <Fact>
    Sub OrdrerLevertIPeriodenViserFakturerteOrdrerOgSum()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        For Each O In {New With {.Nr = 1, .Dager = -5, .Sum = 2500}, New With {.Nr = 2, .Dager = -4, .Sum = 3000}, New With {.Nr = 3, .Dager = -40, .Sum = 700}}
            ' Innmeldt is Today + Dager - 2 and Ferdig is two days later, so the orders finish 5,
            ' 4 and 40 days ago.
            Dim ID As Integer = Ordre(K, 111111, O.Nr, Today.AddDays(O.Dager - 2), O.Sum, CInt(Ordrestatus.nFakturert))
            ' With FaktID set and status nFakturert, these orders count as invoiced.
            LabCon.Execute("Update TSkjema Set FaktID=1 Where ID=" & ID)
        Next
        ' Order 4 finishes in the period but keeps the ready-for-invoicing status and has no
        ' FaktID, so it must be left out.
        Ordre(K, 111111, 4, Today.AddDays(-5), 400)
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptOrdreLevert
                                   f.Show()
                                   ' Only the from date is set, ten days back; the end of the
                                   ' period is the picker's own value.
                                   f.cboFra.Value = Today.AddDays(-10)
                                   f.cmdOK.PerformClick()
                               End Sub)
        Assert.Contains("Pasient 1", Vist(0))
        Assert.Contains("Pasient 2", Vist(0))
        Assert.DoesNotContain("Pasient 3", Vist(0))
        Assert.DoesNotContain("Pasient 4", Vist(0))
        ' Orders 1 and 2 give 2500 + 3000 = 5500.
        Assert.Contains(Format(5500, "#,##0.00"), Vist(0))
    End Sub

    ''' <summary>An order finished at midnight on the period's first day belongs to the period.</summary>
    <Fact>
    Sub OrdreFerdigVedMidnattFørsteDagErMedIPerioden()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        For Each O In {New With {.Nr = 1, .Dager = -10, .Sum = 2500}, New With {.Nr = 2, .Dager = -4, .Sum = 3000}}
            ' Order 1 finishes exactly at Today - 10 with no time part, the same instant as the
            ' start of the period.
            Dim ID As Integer = Ordre(K, 111111, O.Nr, Today.AddDays(O.Dager - 2), O.Sum, CInt(Ordrestatus.nFakturert))
            LabCon.Execute("Update TSkjema Set FaktID=1 Where ID=" & ID)
        Next
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptOrdreLevert
                                   f.Show()
                                   f.cboFra.Value = Today.AddDays(-10)
                                   f.cmdOK.PerformClick()
                               End Sub)
        Assert.Contains("Pasient 1", Vist(0))
        ' Both orders are counted: 2500 + 3000.
        Assert.Contains(Format(5500, "#,##0.00"), Vist(0))
    End Sub

    <Fact>
    Sub KontoutskriftViserKundensLinjerOgSaldo()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        Dim Annen As Integer = Kunde("Tannlege Berg", 1001)
        ' The invoice line's 4000 plus its 1000 of VAT gives 5000. The payment of -2000 then
        ' leaves a balance of 3000.
        Ny("Journal", "KID", K, "Kode", oKodeFaktura, "Dato", #12/1/2026#, "Tekst", "Faktura nr. 7", "Hon", 4000, "MvaBel", 1000)
        Ny("Journal", "KID", K, "Kode", oKodeBank, "Dato", #12/10/2026#, "Tekst", "Innbetaling bank", "Hon", -2000)
        Ny("Journal", "KID", Annen, "Kode", oKodeFaktura, "Dato", #12/1/2026#, "Tekst", "Faktura nr. 8", "Hon", 900)
        ' The name is fully qualified because this class's own Kunde function hides the module's
        ' Kunde.
        Global.OblaRa.mod_Main.Kunde.ID = K
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptJournal
                                   f.Show()
                                   f.cboFra.Value = #12/1/2026#
                                   f.cboTil.Value = #12/31/2026#
                                   f.cmdOK.PerformClick()
                               End Sub)
        Assert.Contains("Faktura nr. 7", Vist(0))
        Assert.Contains("Innbetaling bank", Vist(0))
        Assert.DoesNotContain("Faktura nr. 8", Vist(0))
        Assert.Contains(Format(5000, "Standard"), Vist(0))
        Assert.Contains(Format(3000, "Standard"), Vist(0))
    End Sub

    ''' <summary>Opens a report's period dialog, gives it December 2026 and presses OK.</summary>
    Private Sub Velg(ByVal Skjema As Form, ByVal Fra As Janus.Windows.CalendarCombo.CalendarCombo, ByVal Til As Janus.Windows.CalendarCombo.CalendarCombo, ByVal OK As Button)
        ' The form is shown first, so it is loaded before the period and OK are set.
        Skjema.Show()
        Fra.Value = #12/1/2026#
        Til.Value = #12/31/2026#
        OK.PerformClick()
    End Sub

    <Fact>
    Sub AvviksrapporteneViserAvvikeneIPerioden()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        ' There is one order; the two deviations below differ in date, one in December and one in
        ' November.
        Dim O As Integer = Ordre(K, 111111, 1, #12/1/2026#, 1000)
        Dim Type As Integer = Ny("AvvikType", "Tekst", "Feil farge")
        Dim Avd As Integer = Ny("Avdeling", "Navn", "Keramikk")
        Ny("Avvik", "WID", 111111, "KID", K, "NotaID", O, "AvdelingID", Avd, "AvvikID", Type, "Dato", #12/4/2026#, "Tiltak", "Ny brenning", "Hon", 500, "Timer", 1.5)
        Ny("Avvik", "WID", 111111, "KID", K, "NotaID", O, "AvdelingID", Avd, "AvvikID", Type, "Dato", #11/4/2026#, "Tiltak", "Gammelt tiltak", "Hon", 100)
        ' The four dialogs are made before any Forhåndsvis call but shown only inside their own
        ' Jobb, so they are not yet open forms when each call disposes the open ones.
        Dim Ansatt As New frm_rptAvvik_Ansatt, Avdeling As New frm_rptAvvik_Avdeling, Kunden As New frm_rptAvvik_Kunde, Avviket As New frm_rptAvvik_Avvik
        ' Each report runs in its own Forhåndsvis, so Vist(0) is that report's single preview.
        For Each Vist In {Forhåndsvis(Sub() Velg(Ansatt, Ansatt.cboFra, Ansatt.cboTil, Ansatt.cmdOK)), Forhåndsvis(Sub() Velg(Avdeling, Avdeling.cboFra, Avdeling.cboTil, Avdeling.cmdOK)),
                          Forhåndsvis(Sub() Velg(Kunden, Kunden.cboFra, Kunden.cboTil, Kunden.cmdOK)), Forhåndsvis(Sub() Velg(Avviket, Avviket.cboFra, Avviket.cboTil, Avviket.cmdOK))}
            Assert.Contains("Ny brenning", Vist(0))
            Assert.Contains("Feil farge", Vist(0))
            Assert.Contains("Tannlege Aas", Vist(0))
            Assert.DoesNotContain("Gammelt tiltak", Vist(0))
        Next
    End Sub

    ''' <summary>Also the engine's LayoutAction: leaving out NextRecord formats Detail again.</summary>
    <Fact>
    Sub NotaPerKundeViserOrdreneTilHverKundeIPerioden()
        StartetDatabase()
        Dim Aas As Integer = Kunde("Tannlege Aas", 1000)
        Dim Berg As Integer = Kunde("Tannlege Berg", 1001)
        Ordre(Aas, 111111, 11, #12/1/2026#, 1000)
        ' An order at 3 PM on the last day still belongs to a period that ends on a date without a
        ' time.
        Ordre(Aas, 111111, 12, #12/31/2026 3:00:00 PM#, 500)
        Ordre(Berg, 111111, 13, #12/2/2026#, 300)
        ' An order on the first of January lies outside the period.
        Ordre(Berg, 111111, 14, #1/1/2027#, 999)
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_rptOrdreKunde
                                   f.Show()
                                   f.cboFra.Value = #12/1/2026#
                                   f.cboTil.Value = #12/31/2026#
                                   f.cmdOK.PerformClick()
                               End Sub)
        Dim T As String = Vist(0)
        ' Each customer heading comes before its orders, and Aas's orders come before Berg's
        ' heading.
        Assert.True(T.IndexOf("Tannlege Aas") < T.IndexOf("Pasient 11") AndAlso T.IndexOf("Pasient 12") < T.IndexOf("Tannlege Berg") AndAlso T.IndexOf("Tannlege Berg") < T.IndexOf("Pasient 13"), T)
        ' Aas has 1000 + 500 = 1500 over 2 orders, and the sum line is followed by its amount.
        Assert.Contains("Sum 2 ordre(r)" & vbLf & Format(1500, "#,##0.00"), T)
        ' All three December orders: 1000 + 500 + 300 = 1800.
        Assert.Contains("Totalt 3 ordre(r)" & vbLf & Format(1800, "#,##0.00"), T)
        Assert.DoesNotContain("Pasient 14", T)
    End Sub

    ''' <summary>Invoicing the orders ready for it (the dialog selects them), with "Spesifisering av
    ''' faktura" ticked.</summary>
    <Fact>
    Sub SamlefakturaMedSpesifiseringViserFakturaOgOrdrene()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        ' Both orders keep the default ready-for-invoicing status, which the dialog selects.
        Ordre(K, 111111, 21, #12/1/2026#, 2500)
        Ordre(K, 111111, 22, #12/2/2026#, 3000)
        Dim Vist = Forhåndsvis(Sub()
                                   Dim f As New frm_NyFakturaT
                                   f.Show()
                                   f.chkSpesOrdre.Checked = True
                                   f.cmdOK.PerformClick()
                               End Sub)
        ' One invoice is made, so Nr is read from the only row.
        Dim Nr As String = CStr(Verdi("Select Nr From Faktura"))
        ' Preview titles begin with the invoice number, which tells the invoice apart from its
        ' specification.
        Dim Faktura = Vist.Single(Function(V) V.StartsWith("Fakturakopi: " & Nr))
        Dim Spes = Vist.Single(Function(V) V.StartsWith("Spesifisering av faktura " & Nr))
        Assert.Contains("Tannlege Aas", Faktura)
        Assert.Contains("Pasient 21", Faktura)
        Assert.Contains("Pasient 22", Faktura)
        Assert.Contains("Vare 21", Spes)
        ' The specification sums each order, e.g. order 22's 3000, and gives 2500 + 3000 = 5500 in
        ' all.
        Assert.Contains("Sum ordre 22" & vbLf & Format(3000, "#,##0.00"), Spes)
        Assert.Contains(Format(5500, "#,##0.00"), Spes)
    End Sub

    ''' <summary>A linked row shows its own number and text, not its parent's; an order without a
    ''' delivery time has a work card too.</summary>
    <Fact>
    Sub ArbeidskortetViserLinjeneMedSineKobledeLinjer()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        Dim O As Integer = Ordre(K, 111111, 31, #12/1/2026#, 1000)
        ' Model is a work line, and the material line below points at it through LinkID.
        Dim Model As Integer = Ny("Journal", "KID", K, "TSkjemaID", O, "Kode", oKodeArbeid, "VareNr", "P10", "Tekst", "Modellering")
        Ny("Journal", "KID", K, "TSkjemaID", O, "Kode", oKodeVareMatr, "VareNr", "M55", "Tekst", "Porselen A2", "LinkID", Model)
        Dim Vist = Forhåndsvis(Sub() Rpt.ArbeidsKort(O))
        Assert.StartsWith("Arbeidskort ordre: 31", Vist(0))
        Assert.Contains("Pasient 31", Vist(0))
        ' Each row's number and text follow each other, and the material row shows M55, not its
        ' parent's P10.
        Assert.Contains("V31" & vbLf & "Vare 31", Vist(0))
        Assert.Contains("P10" & vbLf & "Modellering", Vist(0))
        Assert.Contains("M55" & vbLf & "Porselen A2", Vist(0))
    End Sub

    ''' <summary>"Vis" off in Skrivere: the report goes to the default printer, the PDF queue.</summary>
    <Fact>
    Sub UtenForhåndsvisningKommerRapportenSomPdf()
        StartetDatabase()
        ' Digits only: the PDF's text gives a letter pair such as "ff" as one ligature character.
        Dim Navn As String = "Tannlege " & New Random().Next(10000000, 99999999)
        Kunde(Navn, 1000)
        ' One second back, so the time window starts before the print.
        Dim Før As Date = Now.AddSeconds(-1)
        SaveSetting(AppName, "rptStandard", "Vis", "False")
        SaveSetting(AppName, "rptStandard", "VisDialog", "False")
        Try
            Rpt.KundeListe()
        Finally
            ' Only the two values this test wrote are removed, in Finally, so they go even when
            ' the print fails.
            DeleteSetting(AppName, "rptStandard", "Vis")
            DeleteSetting(AppName, "rptStandard", "VisDialog")
        End Try
        Assert.NotEqual("", Utskrift(Før, Navn))
    End Sub

    ''' <summary>The engine reads the first record before it lays out page 1, so the invoice's page
    ''' header shows its number and not the placeholder; sub-reports are run with their section:
    ''' the letterhead (the address above, as on the giro below) and, on a copy, the text lines.</summary>
    <Fact>
    Sub SidehodetOgUnderrapporteneFårDataFraFørsteSide()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        Dim O As Integer = Ordre(K, 111111, 41, #12/1/2026#, 1000, CInt(Ordrestatus.nFakturert))
        ' Invoice 4711 has 1000 still owing; below it is linked to the order's journal lines and
        ' to its collective invoice row.
        Dim F As Integer = Ny("Faktura", "KID", K, "Nr", 4711, "Dato", #12/14/2026#, "Forfall", #12/28/2026#, "Hon", 1000, "RestBel", 1000)
        LabCon.Execute("Update Journal Set FaktID=" & F & " Where TSkjemaID=" & O)
        Ny("SamleFaktura", "OrdreID", O, "KID", K, "FaktID", F, "NonMvaHon", 1000, "TotalSum", 1000, "FaktHon", 1000)
        ' A text line on the invoice, looked for in the copy only.
        Ny("Journal", "KID", K, "FaktID", F, "Kode", oKodeTekst, "Dato", #12/14/2026#, "Tekst", "Kopi sendt")
        Dim Vist = Forhåndsvis(Sub()
                                   ' The first call makes preview 0, and the second, with its
                                   ' other arguments, makes preview 1.
                                   PrintFaktura(F, False)
                                   PrintFaktura(F, True, True, False)
                               End Sub)
        Dim Enkel = Vist(0).Split(vbLf)
        ' "Nr" does not appear, so the header got the invoice number in place of its placeholder.
        Assert.DoesNotContain("Nr", Enkel)
        ' The number and the address each appear in exactly two places on the invoice.
        Assert.Equal(2, Enkel.Count(Function(L) L = "4711"))
        Assert.Equal(2, Enkel.Count(Function(L) L = "Gate 1000"))
        Assert.Contains("Kopi sendt", Vist(1))
    End Sub

    ''' <summary>The deviation card prints each of the order's deviations with its descriptions
    ''' and who decided and carried out the measure.</summary>
    <Fact>
    Sub AvvikskortetViserHvertAvvik()
        StartetDatabase()
        Dim K As Integer = Kunde("Tannlege Aas", 1000)
        Dim O As Integer = Ordre(K, 111111, 41, #12/1/2026#, 1000)
        Dim W As Integer = Ny("Worker", "ID", 222222, "Navn", "Per Tekniker")
        ' The first deviation names a worker who decided and carried out the measure; the second
        ' names none and must still print.
        Ny("Avvik", "TSkjemaID", O, "Besk", "Feil farge", "TiltakBesk", "Ny brenning", "BesluttetID", W, "UtfortID", W)
        Ny("Avvik", "TSkjemaID", O, "Besk", "Sprekk", "TiltakBesk", "Ny krone")
        Dim r As New rpt_AvviksKort With {.TSkjemaID = O}
        ' The report is run directly, without a preview window, and its pages are read from the
        ' report's Document.
        r.Run()
        Dim Tekst As String = String.Join(vbLf, r.Document.Pages.SelectMany(Function(P) P.Items).Where(Function(I) I.Text IsNot Nothing).Select(Function(I) I.Text))
        For Each T In {"Feil farge", "Ny brenning", "Per Tekniker", "Sprekk", "Ny krone"}
            Assert.Contains(T, Tekst)
        Next
    End Sub
End Class
