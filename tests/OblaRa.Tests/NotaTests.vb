Imports OblaRa

''' <summary>
''' The order form frm_Nota and the order print rpt_Nota. Editing orders lies behind the
''' licence check, so each test begins where the check ends: LisensStatus lsOK.
''' </summary>
Public Class NotaTests
    Implements IDisposable
    ''' <summary>
    ''' Holds the MDI parent of every order window and preview in a test. NyttHovedvindu replaces
    ''' it, and each test closes it at its end.
    ''' </summary>
    Private Hoved As Form

    ''' <summary>Leaves the program unlicensed again, as it starts here, for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and calls Dispose after it, so the licence
        ' status that a test set does not carry on into the next test.
        LisensStatus = eLisensstatus.lsNone
    End Sub

    ''' <summary>The main window the program opens orders and previews in (Application.OpenForms(0)).</summary>
    Private Sub NyttHovedvindu()
        ' ToList takes a snapshot, because closing a form removes it from Application.OpenForms.
        ' Each form is disposed as well, so no window of an earlier test stays.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
            F.Dispose()
        Next
        ' With no form left open, the new MDI container becomes the first open form.
        Assert.Equal(0, Application.OpenForms.Count)
        Hoved = New Form With {.IsMdiContainer = True}
        Hoved.Show()
        ' The licence is set last, after the old windows are gone, so the orders opened in the
        ' test are editable.
        LisensStatus = eLisensstatus.lsOK
    End Sub

    ''' <summary>Opens order ID as the order overview does.</summary>
    Private Function Åpne(ByVal ID As Integer, Optional ByVal NyOrdre As Boolean = False) As frm_Nota
        ' The Tag is "Ordre" followed by the ID, e.g. "Ordre42" for order 42. IsNyOrdre marks an
        ' order that was just created; an order opened this way shows the Avbryt tool.
        Dim f As New frm_Nota With {.MdiParent = Hoved, .Tag = "Ordre" & ID, .ID = ID, .IsNyOrdre = NyOrdre}
        f.Show()
        Return f
    End Function

    ''' <summary>Clicks a tool of the form's toolbar as the user does.</summary>
    Private Shared Sub Verktøy(ByVal f As Control, ByVal Nøkkel As String)
        ' Only the top-level items of each strip are searched, not drop-down entries. First throws
        ' when no strip has the tool.
        Strips(f).SelectMany(Function(t) t.Items.Cast(Of ToolStripItem)).First(Function(t) t.Name = Nøkkel).PerformClick()
    End Sub

    Private Shared Function Strips(ByVal c As Control) As IEnumerable(Of ToolStrip)
        ' Direct strips come first, then every child is searched, strips included, so strips
        ' nested inside other controls are reached as well.
        Return c.Controls.OfType(Of ToolStrip).Concat(c.Controls.Cast(Of Control).SelectMany(Function(b) Strips(b)))
    End Function

    ''' <summary>Clicks a button (or the button of a text box) as the user does.</summary>
    Private Shared Sub Klikk(ByVal c As Control)
        ' A text box must hold exactly one button, or Single throws. txtFerdig and txtPasNavn are
        ' clicked through their buttons this way.
        If TypeOf c IsNot ButtonBase Then c = c.Controls.OfType(Of ButtonBase).Single()
        ' OnClick is Protected on Control, so it is called by name through Kall rather than
        ' directly.
        Kall(c, "OnClick", EventArgs.Empty)
    End Sub

    Private Shared Sub Knapp(ByVal f As Form, ByVal Navn As String)
        ' The handler is named as a string, e.g. "cmdOK_Click", and the form itself is passed as
        ' the sender.
        Kall(f, Navn, f, EventArgs.Empty)
    End Sub

    ''' <summary>A customer and an order for it, as frm_NyNota leaves them.</summary>
    Private Shared Function NyOrdre(Optional ByVal Pasient As Integer = 0) As Integer
        ' Each call makes a new customer with KundeNr 1000. Two calls therefore give two orders
        ' that belong to two customers with the same number.
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola", "Adr1", "Kirkeveien 5", "Post", "0150")
        ' A Pasient of 0 leaves the order without a patient. The order's status starts as
        ' nInnmeldt.
        Return Ny("TSkjema", "KID", KID, "WID", 111111, "StatusID", CInt(Ordrestatus.nInnmeldt), "PasientID", Pasient, "Arbeid", "Krone 36", "Innmeldt", Today, "Bok", 1)
    End Function

    Private Shared Function Linje(ByVal Ordre As Integer, ByVal VareNr As String, ByVal Ant As Double, ByVal Pris As Double, ByVal Rabatt As Double, ByVal Mva As Boolean) As Integer
        ' Hon is the line amount after the percent discount: Ant 2, Pris 1000 and Rabatt 10 give
        ' 2000 - 200 = 1800.
        Return Ny("Journal", "TSkjemaID", Ordre, "Kode", oKodeVare, "VareNr", VareNr, "Tekst", VareNr, "Ant", Ant, "Pris", Pris, "Rabatt", Rabatt,
                  "Hon", Ant * Pris - Ant * Pris / 100 * Rabatt, "Mva", Mva)
    End Function

    ''' <summary>Picks VareNr in frm_ProduktVelg, sets quantity and discount as the user types them, and chooses Velg.</summary>
    Private Shared Sub VelgProdukt(ByVal d As Form, ByVal VareNr As String, ByVal Antall As Integer, ByVal Rabatt As Integer)
        Dim v As frm_ProduktVelg = d
        ' Row becomes the index of the first row whose VareNr matches. First throws if the product
        ' is not in the list.
        v.vGrid.Row = Enumerable.Range(0, v.vGrid.RowCount).First(Function(i) v.vGrid.GetRow(i).Cells("VareNr").Value = VareNr)
        ' The click handler runs before quantity and discount are typed, so the form takes up the
        ' chosen row first.
        Kall(v, "vGrid_Click", v.vGrid, EventArgs.Empty)
        ' The integers become text by assignment. Calc then recomputes from both fields before OK
        ' is pressed.
        v.txtAntall.Text = Antall
        v.txtRabatt.Text = Rabatt
        Kall(v, "Calc")
        Knapp(v, "btnOK_Click")
    End Sub

    ''' <summary>The texts of the report pages a preview window shows.</summary>
    Private Shared Function Tekst(ByVal p As PreviewForm) As String
        ' Only items that have text are joined, with spaces between them, across all pages;
        ' picture items are left out.
        Return String.Join(" ", p.arv.Document.Pages.SelectMany(Function(s) s.Items).Where(Function(i) i.Text IsNot Nothing).Select(Function(i) i.Text))
    End Function

    <Fact>
    Sub NyOrdreForKundenÅpnesIOrdreskjemaet()
        StartetDatabase()
        NyttHovedvindu()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        ' An ID of 0 together with a KundeID makes the dialog create a new order for that
        ' customer.
        Dim n As New frm_NyNota With {.KundeID = KID, .ID = 0}
        n.Show()
        n.txtPasRef.Text = "P17"
        n.txtPasNavn.Text = "Kari Nordmann"
        n.txtArbBesk.Text = "Krone 36"
        Knapp(n, "cmdOK_Click")
        ' The dialog leaves the new order's number in Ordre.ID, and the order window is opened
        ' with that number.
        Assert.True(Ordre.ID > 0)
        Dim f As frm_Nota = Åpne(Ordre.ID, True)
        ' The window title carries the firm in square brackets.
        Assert.Contains("[Tannlege Ola]", f.Text)
        Assert.Equal("Kari Nordmann", f.txtPasNavn.Text)
        Assert.Equal("P17", f.txtPasRef.Text)
        Assert.Equal("Krone 36", f.txtArbBesk.Text)
        ' Opened as a new order, the window shows the Avbryt tool and lets products be added.
        Assert.True(f.TBar.Tools("Avbryt").SharedProps.Visible)
        Assert.True(f.cmdPNew.Enabled)
        Hoved.Close()
    End Sub

    ''' <summary>A registered patient typed in, not picked from the list, is linked to the new order and not added again.</summary>
    <Fact>
    Sub NyOrdreKnyttesTilRegistrertPasientSomSkrivesInn()
        StartetDatabase()
        NyttHovedvindu()
        Dim P17 As Integer = Ny("Pasient", "Ref", "P17", "Navn", "Kari Nordmann")
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        Dim n As New frm_NyNota With {.KundeID = KID, .ID = 0}
        n.Show()
        n.txtPasRef.Text = "P17"
        n.txtPasNavn.Text = "Kari Nordmann"
        Knapp(n, "cmdOK_Click")
        ' The typed reference and name match P17, so the order gets P17's ID. The count of 1 shows
        ' that no second patient row was made.
        Assert.Equal(P17, CInt(Verdi("Select PasientID From TSkjema Where ID=" & Ordre.ID)))
        Assert.Equal(1, CInt(Verdi("Select Count(*) From Pasient")))
        Hoved.Close()
    End Sub

    <Fact>
    Sub AvbrytSletterDenNyeOrdrenOgTimen()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        ' A time-book row is added for the order, so the test can show that Avbryt removes it too.
        Ny("Timebok", "TSkjemaID", O, "Dato", Today, "Bok", 1)
        Dim f As frm_Nota = Åpne(O, True)
        ' Yes answers the confirmation that Avbryt asks for.
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, "Avbryt")
        ' The order row itself stays, with status nSlettet, while its time-book row is deleted.
        Assert.Equal(CInt(Ordrestatus.nSlettet), CInt(Verdi("Select StatusID From TSkjema Where ID=" & O)))
        Assert.Equal(0, CInt(Verdi("Select Count(*) From Timebok")))
        Hoved.Close()
    End Sub

    <Fact>
    Sub ProdukterLeggesTilEndresOgSlettesOgSummeneRegnesOm()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        ' K1 carries VAT and M1 does not, so only K1's amount is taxed in the sums below.
        Ny("Vare", "VareNr", "K1", "Tekst", "Metallkeramisk krone", "Pris1", 1000, "Mva", True, "ProduktPris", True)
        Ny("Vare", "VareNr", "M1", "Tekst", "Modell", "Pris1", 200, "ProduktPris", True)
        Dim f As frm_Nota = Åpne(O)
        ' Two of K1 at 1000 with a 10 % discount are picked, then one M1 at 200, each through the
        ' product dialog that the add button opens.
        SvarNesteDialog(DialogResult.OK, Sub(d) VelgProdukt(d, "K1", 2, 10))
        Klikk(f.cmdPNew)
        SvarNesteDialog(DialogResult.OK, Sub(d) VelgProdukt(d, "M1", 1, 0))
        Klikk(f.cmdPNew)
        Assert.Equal(2, f.GridP.RowCount)
        ' K1 gives 2000 less 200 = 1800 and M1 gives 200, so netto is 2000 and the discount 200.
        ' VAT is 25 % of 1800 = 450, and the total is 2000 + 450 = 2450.
        Assert.Equal({"2000", "200", "450", "2450"}, {f.txtNetto.Text, f.txtRabatt.Text, f.txtMva.Text, f.txtTotal.Text})
        ' Three models instead of one.
        f.GridP.Row = 2
        ' Row 2 is the M1 line, since it was added second. The click event makes it the selected
        ' line that the edit button works on.
        Kall(f, "GridP_ClickEvent", f.GridP, EventArgs.Empty)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_ProduktNotaEndre).txtAntall.Text = 3
                                             Kall(d, "Calc")
                                             Knapp(d, "cmdOK_Click")
                                         End Sub)
        ' A quantity of 3 makes M1 worth 600. Netto becomes 1800 + 600 = 2400 and the total 2400 +
        ' 450 = 2850, with VAT unchanged since M1 has none.
        Klikk(f.cmdPEdit)
        Assert.Equal({"2400", "2850"}, {f.txtNetto.Text, f.txtTotal.Text})
        ' Row 1 is the K1 line, and Yes answers the delete confirmation below.
        f.GridP.Row = 1
        Kall(f, "GridP_ClickEvent", f.GridP, EventArgs.Empty)
        SvarNesteDialog(DialogResult.Yes)
        Klikk(f.cmdPDelete)
        Assert.Equal(1, f.GridP.RowCount)
        ' Only M1 is left: 600 with no discount and no VAT, so netto and total are both 600.
        Assert.Equal({"600", "0", "0", "600"}, {f.txtNetto.Text, f.txtRabatt.Text, f.txtMva.Text, f.txtTotal.Text})
        Hoved.Close()
    End Sub

    <Fact>
    Sub MaterialOgAvvikLeggesTilOrdren()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        ' The order has one line, so row 1 of the product grid is L, the line the material is
        ' attached to.
        Dim L As Integer = Linje(O, "K1", 1, 1000, 0, True)
        Dim Gruppe As Integer = Ny("MatrGruppe", "Tekst", "Legeringer")
        Dim Matr As Integer = Ny("VareMatr", "GruppeID", Gruppe, "VareNr", "L1", "Tekst", "Legering", "Pris1", 50)
        Dim Type As Integer = Ny("AvvikType", "Tekst", "Feil farge")
        Dim f As frm_Nota = Åpne(O)
        ' The material dialog is answered by typing the material's ID and pressing select.
        f.GridP.Row = 1
        Kall(f, "GridP_ClickEvent", f.GridP, EventArgs.Empty)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_MatVelg).txtID.Text = Matr
                                             Knapp(d, "cmdSelect_Click")
                                         End Sub)
        Klikk(f.UiButton3)
        Assert.Equal(1, f.GridM.RowCount)
        ' The new material row is linked to the selected product line through LinkID.
        Assert.Equal(L, CInt(Verdi("Select LinkID From JournalMatr Where Tekst='Legering'")))
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim a As frm_AvvikReg = d
                                             a.optIntern.Checked = True
                                             ' The AvvikID assertion below shows that index 1 is
                                             ' the deviation type made above.
                                             a.cboAvvik.SelectedIndex = 1
                                             a.txtAarsak.Text = "Skygge A3 i stedet for A2"
                                             Knapp(a, "cmdOK_Click")
                                         End Sub)
        Klikk(f.cmdANew)
        Assert.Equal(1, f.GridA.RowCount)
        ' The query finds the row by order and by FeilType 1, then checks that its AvvikID is the
        ' chosen type.
        Assert.Equal(Type, CInt(Verdi("Select AvvikID From Avvik Where NotaID=" & O & " And FeilType=1")))
        Hoved.Close()
    End Sub

    <Fact>
    Sub TekstNotaterFerdigOgPasientLagresOgVisesIgjen()
        StartetDatabase()
        NyttHovedvindu()
        ' P18 is made first and the order gets P17. Switching to P18 later shows that the patient
        ' is changed and not only kept.
        Dim P18 As Integer = Ny("Pasient", "Ref", "P18", "Navn", "Per Hansen")
        Dim O As Integer = NyOrdre(Ny("Pasient", "Ref", "P17", "Navn", "Kari Nordmann"))
        ' The finish time is three days ahead at 10:00, so both the date and the time are checked
        ' on reading back.
        Dim Ferdig As Date = Today.AddDays(3).AddHours(10)
        Dim f As frm_Nota = Åpne(O)
        f.txtKommentar.Text = "Glasert, levere til klinikk"
        f.txtNotater.Text = "Ring kunden ved levering"
        f.txtFarge.Text = "A2"
        ' Index 1 is stored as nPaabegynt, as the read-back check shows.
        f.cboStatus.SelectedIndex = 1
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_VelgFerdig).cboDato.Value = Ferdig.Date
                                             CType(d, frm_VelgFerdig).txtKlokke.Text = Format(Ferdig, "Short Time")
                                             Knapp(d, "cmdOK_Click")
                                         End Sub)
        ' Clicking the finish field opens frm_VelgFerdig. Date and time are typed separately there
        ' and combined into one stored value.
        Klikk(f.txtFerdig)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_PasientSok).txtID.Text = P18
                                             Knapp(d, "cmdOK_Click")
                                         End Sub)
        ' Clicking the patient field opens the patient search, which picks P18 by its ID.
        Klikk(f.txtPasNavn)
        ' Lukk saves the order, and the checks below read what was stored.
        Verktøy(f, "Lukk")
        ' The finish time lands in the Dato of the order's time-book row.
        Assert.Equal(Ferdig, Verdi("Select Dato From Timebok Where TSkjemaID=" & O))
        f = Åpne(O)
        Assert.Equal("Glasert, levere til klinikk", f.txtKommentar.Text)
        Assert.Equal("Ring kunden ved levering", f.txtNotater.Text)
        Assert.Equal("A2", f.txtFarge.Text)
        ' The status combo holds the status ID as item data, so the data of the selected item is
        ' compared and not its text.
        Assert.Equal(CInt(Ordrestatus.nPaabegynt), Microsoft.VisualBasic.Compatibility.VB6.GetItemData(f.cboStatus, f.cboStatus.SelectedIndex))
        Assert.Equal(Ferdig, CDate(f.txtFerdigTid.Text))
        Assert.Equal(Format(Ferdig, "Short Time"), f.txtKlokke.Text)
        Assert.Equal({"P18", "Per Hansen"}, {f.txtPasRef.Text, f.txtPasNavn.Text})
        Hoved.Close()
    End Sub

    ''' <summary>An order without a time book (Bok empty) opens and shows its finish date.</summary>
    <Fact>
    Sub OrdreUtenTimebokÅpnesMedFerdigdato()
        StartetDatabase()
        NyttHovedvindu()
        Dim Ferdig As Date = Today.AddDays(3).AddHours(10)
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        ' Bok is DBNull here, unlike NyOrdre's Bok of 1, and the finish date is stored on the
        ' order itself.
        Dim O As Integer = Ny("TSkjema", "KID", KID, "WID", 111111, "StatusID", CInt(Ordrestatus.nInnmeldt), "Ferdig", Ferdig, "Bok", DBNull.Value)
        Dim f As frm_Nota = Åpne(O)
        ' Contains is used, so the field may hold more than the long date.
        Assert.Contains(Format(Ferdig, "Long Date"), f.txtFerdig.Text)
        Hoved.Close()
    End Sub

    <Fact>
    Sub UtskriftViserOrdrenMedKundePasientLinjerTennerOgSummer()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre(Ny("Pasient", "Ref", "P18", "Navn", "Per Hansen"))
        ' NyOrdre does not set PasNavn, so it is written directly for the print.
        LabCon.Execute("Update TSkjema Set PasNavn='Per Hansen' Where ID=" & O)
        ' Two of K1 at 1000 with 10 % give 1800 net, 450 VAT and 2250 in total: the three currency
        ' amounts looked for below.
        Dim L As Integer = Linje(O, "K1", 2, 1000, 10, True)
        Ny("JournalMatr", "LinkID", L, "TSkjemaID", O, "Tekst", "Legering")
        ' The two teeth get two different codes, so their pictures must differ.
        Ny("TJournal", "SkjemaID", O, "Tann", 36, "Kode", oKodeBroledd)
        Ny("TJournal", "SkjemaID", O, "Tann", 11, "Kode", oKodeKrone)
        Dim f As frm_Nota = Åpne(O)
        Verktøy(f, "Preview")
        Dim p As PreviewForm = Assert.Single(Hoved.MdiChildren.OfType(Of PreviewForm))
        Dim Alt As String = Tekst(p)
        For Each Del In {"Tannlege Ola", "Kirkeveien 5", "Per Hansen", "Krone 36", "K1", "Legering", Format(1800, "Currency"), Format(450, "Currency"), Format(2250, "Currency")}
            Assert.Contains(Del, Alt)
        Next
        ' The two marked teeth and the legend of nine codes are pictures; the two codes look different.
        Dim Bilder = p.arv.Document.Pages.SelectMany(Function(s) s.Items).Where(Function(i) i.Image IsNot Nothing).ToList()
        Assert.Equal(11, Bilder.Count)
        ' The two topmost pictures are taken as the teeth, and one pixel of each is compared.
        Dim Tann = Bilder.OrderBy(Function(i) i.Bounds.Y).Take(2).Select(Function(i) CType(i.Image, Bitmap).GetPixel(16, 8)).ToList()
        Assert.NotEqual(Tann(0), Tann(1))
        ' Skriv ut prints on the printer the order section names.
        SaveSetting(AppName, "rptOrdre", "Vis", "False")
        ' Vis is off above and VisDialog here, so Print prints at once without a preview or a
        ' dialog.
        SaveSetting(AppName, "rptOrdre", "VisDialog", "False")
        Try
            ' Printed output after this time belongs to this print.
            Dim Start As Date = Now
            Verktøy(f, "Print")
            Assert.Contains("Tannlege Ola", Utskrift(Start))
        Finally
            ' The settings are removed in Finally, so they go even when the assertion fails.
            DeleteSetting(AppName, "rptOrdre")
        End Try
        Hoved.Close()
    End Sub

    <Fact>
    Sub ArbeidskortetVisesForOrdren()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        Linje(O, "K1", 1, 1000, 0, True)
        Dim f As frm_Nota = Åpne(O)
        ' The Arbeidskort tool opens a preview whose title starts with "Arbeidskort".
        Verktøy(f, "Arbeidskort")
        Dim p As PreviewForm = Assert.Single(Hoved.MdiChildren.OfType(Of PreviewForm))
        Assert.StartsWith("Arbeidskort", p.Text)
        Assert.Contains("Tannlege Ola", Tekst(p))
        Hoved.Close()
    End Sub

    ' --- The rules the sums and discounts rest on ---

    <Fact>
    Sub SummenSkillerMvaPliktigeLinjerOgLagresUtenMva()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        ' A second order gets its own line, and that line's 9999 must not enter the first order's
        ' sums.
        Dim Annen As Integer = NyOrdre()
        Linje(O, "K1", 2, 500, 10, True)
        Linje(O, "M1", 1, 300, 0, False)
        Linje(Annen, "K1", 1, 9999, 0, True)
        ' This is a separate VAT-discount line of -100. Netto still comes out at 1200 = 900 + 300
        ' from the product lines, so this line is not subtracted there.
        Ny("Journal", "TSkjemaID", O, "Kode", oKodeMvaRab, "Hon", -100, "LinkID", 1)
        Dim f As frm_Nota = Åpne(O)
        ' VAT (25 %) only of the VAT-liable 900; the discount shown is recomputed from price and quantity.
        Assert.Equal({"1200", "100", "225", "1425"}, {f.txtNetto.Text, f.txtRabatt.Text, f.txtMva.Text, f.txtTotal.Text})
        Verktøy(f, "Lukk")
        ' The stored sum is the netto of 1200, without the 225 of VAT.
        Assert.Equal(1200.0, CDbl(Verdi("Select Sum From TSkjema Where ID=" & O)))
        ' An order without lines is stored with sum 0.
        f = Åpne(Annen)
        ' The lines are deleted after the window has opened. A sum of 0 after Lukk shows that the
        ' stored sum comes from the lines present at closing, not from what the window loaded.
        LabCon.Execute("Delete From Journal Where TSkjemaID=" & Annen)
        Verktøy(f, "Lukk")
        Assert.Equal(0.0, CDbl(Verdi("Select Sum From TSkjema Where ID=" & Annen)))
        Hoved.Close()
    End Sub

    <Fact>
    Sub RabattVedValgAvProduktGirRabattlinjeEtterMvaOgPrisgruppe()
        StartetDatabase()
        ' Price group 2 makes each product's Pris2 apply. Pris1 is 1, so a price from the wrong
        ' group would show in the amounts.
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola", "PrisGruppe", 2)
        Dim O As Integer = Ny("TSkjema", "KID", KID, "StatusID", CInt(Ordrestatus.nInnmeldt))
        Ny("Vare", "VareNr", "K1", "Tekst", "Krone", "Pris1", 1, "Pris2", 1000, "Mva", True, "ProduktPris", True)
        Ny("Vare", "VareNr", "M1", "Tekst", "Modell", "Pris1", 1, "Pris2", 200, "ProduktPris", True)
        Ny("Vare", "VareNr", "S1", "Tekst", "Stift", "Pris1", 1, "Pris2", 50, "ProduktPris", True)
        ' Two of each product are picked: K1 with 10 %, M1 with 25 % and S1 with no discount.
        For Each Valg In {New With {.Nr = "K1", .Rab = 10}, New With {.Nr = "M1", .Rab = 25}, New With {.Nr = "S1", .Rab = 0}}
            ' The dialog is opened directly for the order and the customer, without an order
            ' window.
            Dim v As New frm_ProduktVelg With {.TSkjemaID = O, .KundeID = KID}
            v.Show()
            VelgProdukt(v, Valg.Nr, 2, Valg.Rab)
        Next
        ' Price group 2 takes Pris2; the line holds the amount after discount.
        Assert.Equal(1800.0, CDbl(Verdi("Select Hon From Journal Where VareNr='K1'")))
        ' M1 gives 2 × 200 = 400, less 25 % = 300. S1 gives 2 × 50 = 100.
        Assert.Equal(300.0, CDbl(Verdi("Select Hon From Journal Where VareNr='M1'")))
        Assert.Equal(100.0, CDbl(Verdi("Select Hon From Journal Where VareNr='S1'")))
        ' The discount becomes a line of its own: with VAT (1060, VAT returned) or without (1070).
        Assert.Equal(-200.0, CDbl(Verdi("Select Hon From Journal Where Kode=1060")))
        ' K1's discount is 10 % of 2000 = 200, and 25 % VAT of that is 50. M1's discount is 25 %
        ' of 400 = 100, without VAT.
        Assert.Equal(-50.0, CDbl(Verdi("Select MvaBel From Journal Where Kode=1060")))
        Assert.Equal(-100.0, CDbl(Verdi("Select Hon From Journal Where Kode=1070")))
        Assert.Equal(0.0, CDbl(Verdi("Select MvaBel From Journal Where Kode=1070")))
        ' A product without VAT carries no VAT amount.
        Assert.Equal(0.0, CDbl(Verdi("Select MvaBel From Journal Where VareNr='M1'")))
        ' S1 has no discount and makes no discount line, so there are two such lines.
        Assert.Equal(2, CInt(Verdi("Select Count(*) From Journal Where Kode In (1060, 1070)")))
    End Sub

    ''' <summary>A line priced from its materials takes each material's discount once per unit of
    ''' the line, as it takes the price.</summary>
    <Fact>
    Sub AvledetPrisTrekkerMaterialrabattenForHverEnhet()
        StartetDatabase()
        ' The line's price is 0, and ProduktPris is set to 0 below, so the price comes from the
        ' material.
        Dim L As Integer = Linje(NyOrdre(), "K1", 2, 0, 0, True)
        LabCon.Execute("Update Journal Set ProduktPris=0 Where ID=" & L)
        ' The material is Ant 2 at 50 with 10 %, so the price is 2 × 50 = 100 per unit of the line
        ' and the discount 10. The line's 2 units give 2 × (100 - 10) = 180.
        Ny("JournalMatr", "LinkID", L, "Tekst", "Legering", "Ant", 2, "Pris", 50, "Rabatt", 10, "Hon", 90)
        ' Using disposes the form at the end, since this test makes no main window.
        Using f As New frm_ProduktNotaEndre With {.ID = L}
            f.Show()
            Assert.Equal({"100", "10", "180"}, {f.txtPris.Text, f.txtRabatt.Text, f.txtHon.Text})
        End Using
    End Sub

    <Fact>
    Sub LåstOrdreUtenLisensEllerEtterFaktureringLagrerIkke()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre()
        Dim Fakturert As Integer = NyOrdre()
        ' Status 6 is compared to nFakturert at the end, so this order counts as invoiced.
        LabCon.Execute("Update TSkjema Set StatusID=6 Where ID=" & Fakturert)
        ' Without a licence, the first order opens read-only.
        LisensStatus = eLisensstatus.lsNone
        Dim f As frm_Nota = Åpne(O)
        Assert.False(f.cmdPNew.Enabled)
        Assert.False(f.cmdANew.Enabled)
        Assert.False(f.UiButton3.Enabled)
        Assert.True(f.txtNotater.ReadOnly)
        f.txtKommentar.Text = "Endret"
        Verktøy(f, "Lukk")
        ' Kommentar is still DBNull, so the edit was not saved on Lukk.
        Assert.True(IsDBNull(Verdi("Select Kommentar From TSkjema Where ID=" & O)))
        LisensStatus = eLisensstatus.lsOK
        f = Åpne(Fakturert)
        ' With a licence but invoiced, the order is locked too, and its Lukk tool keeps the
        ' caption Lukk.
        Assert.Equal("Lukk", f.TBar.Tools("Lukk").SharedProps.Caption)
        Assert.False(f.cmdPNew.Enabled)
        Assert.False(f.UiButton3.Enabled)
        f.txtKommentar.Text = "Endret"
        Verktøy(f, "Lukk")
        Assert.True(IsDBNull(Verdi("Select Kommentar From TSkjema Where ID=" & Fakturert)))
        ' The status stays invoiced after the order is closed.
        Assert.Equal(CInt(Ordrestatus.nFakturert), CInt(Verdi("Select StatusID From TSkjema Where ID=" & Fakturert)))
        Hoved.Close()
    End Sub
End Class
