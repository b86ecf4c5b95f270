Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>
''' Invoicing, payments and accounts: Faktura (frm_NyFakturaT), the order overview's
''' delete and credit, Innbetaling with its dialogs, reminders, Kundekonto, Omsetningsskjema and
''' Saldoliste. Orders are set up as frm_NyNota, frm_ProduktVelg and frm_Nota leave them.
''' </summary>
Public Class FakturaTests
    ''' <summary>
    ''' The MDI container made by NyttHovedvindu. Each test's windows and report previews hang under
    ''' it, and Vist reads its children.
    ''' </summary>
    Private Hoved As Form

    ''' <summary>The main window the program opens its windows and previews in (Application.OpenForms(0)).</summary>
    Private Sub NyttHovedvindu()
        ' The list is copied first because disposing changes OpenForms during the loop. Afterwards
        ' the new container is OpenForms(0), and Vist sees no previews left over from an earlier
        ' test.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Dispose()
        Next
        ' rptFaktura/Vis is stored as True before any invoicing runs. The tests then look for the
        ' invoice copies in preview windows.
        SaveSetting(AppName, "rptFaktura", "Vis", "True")
        Hoved = New Form With {.IsMdiContainer = True}
        Hoved.Show()
    End Sub

    ''' <summary>
    ''' Creates customer Nr named Tannlege Nr, with postcode 0150 and price group 1. KredDager sets
    ''' the credit days the due date is counted from, e.g. 30 gives Today+30.
    ''' </summary>
    Private Shared Function NyKunde(ByVal Nr As Integer, Optional ByVal KredDager As Integer = 14) As Integer
        Return Ny("Kontakt", "KundeNr", Nr, "Firma", "Tannlege " & Nr, "Adr1", "Gate 1", "Post", "0150", "KredDager", KredDager, "PrisGruppe", 1)
    End Function

    ''' <summary>An order ready for invoicing: the order with its Sum, its Kode 4000 head line and a
    ''' product line (Kode 110000) with VAT and/or one without.</summary>
    Private Shared Function NyOrdre(ByVal KID As Integer, ByVal MedMva As Double, Optional ByVal UtenMva As Double = 0, Optional ByVal Status As Integer = CInt(Ordrestatus.nKlarTilFakturering)) As Integer
        ' The order carries WID 111111 and Sum = MedMva + UtenMva, e.g. NyOrdre(A, 1000, 200)
        ' gives Sum 1200.
        Dim ID As Integer = Ny("TSkjema", "KID", KID, "WID", 111111, "StatusID", Status, "PasNavn", "Pasient " & KID, "Arbeid", "Krone", "Innmeldt", Today, "Sum", MedMva + UtenMva)
        ' The head line with Kode oKodeTSkjema ties the order to its journal and is written
        ' already marked as billed.
        Ny("Journal", "KID", KID, "WID", 111111, "TSkjemaID", ID, "Kode", oKodeTSkjema, "Status", "T", "Dato", Today, "Fakturert", True, "Tekst", "Ordre")
        ' Writes one product line per nonzero amount: MedMva with VAT and UtenMva without. MvaBel
        ' is set to a quarter of Hon on each line written, e.g. 250 for 1000. A zero amount adds
        ' no line.
        For Each L In {New With {.Hon = MedMva, .Mva = True}, New With {.Hon = UtenMva, .Mva = False}}
            If L.Hon <> 0 Then Ny("Journal", "KID", KID, "WID", 111111, "TSkjemaID", ID, "Kode", oKodeVare, "Status", "U", "Dato", Today, "VareNr", "K1",
                                 "Tekst", "Krone", "Ant", 1, "Pris", L.Hon, "Hon", L.Hon, "Mva", L.Mva, "MvaSats", 25, "MvaBel", L.Hon / 4)
        Next
        Return ID
    End Function

    ''' <summary>Faktura with the orders it selects on opening (all listed), due dates from the customers.</summary>
    Private Shared Sub Fakturer()
        Dim f As New frm_NyFakturaT
        f.Show()
        ' Unchecking chkForfall makes each invoice take its due date from its customer's
        ' KredDager, which several tests assert.
        f.chkForfall.Checked = False
        ' cmdOK_Click bills the orders the window selected when it opened.
        Kall(f, "cmdOK_Click", f, EventArgs.Empty)
    End Sub

    Private Shared Sub Verktøy(ByVal f As Form, ByVal Bar As UltraToolbarsManager, ByVal Nøkkel As String)
        ' The handler's name differs from form to form, so the first non-public instance method
        ' ending in _ToolClick is used. First throws if the form has none.
        Dim Navn As String = f.GetType().GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).First(Function(M) M.Name.EndsWith("_ToolClick")).Name
        ' Event arguments built from the tool keyed Nøkkel in Bar stand for a click on that
        ' toolbar tool.
        Kall(f, Navn, Bar, New ToolClickEventArgs(Bar.Tools(Nøkkel)))
    End Sub

    ''' <summary>Clicks the grid row whose column Kolonne holds Verdi, as the user selects it.</summary>
    Private Shared Sub Velg(ByVal f As Form, ByVal Grid As Janus.Windows.GridEX.GridEX, ByVal Kolonne As String, ByVal Verdi As Object)
        ' Both sides go through BNum, so an Integer ID matches a Long cell. Rows that GetRow gives
        ' as Nothing are skipped, and First throws if no row matches.
        Grid.Row = Enumerable.Range(0, Grid.RowCount).First(Function(R) Grid.GetRow(R) IsNot Nothing AndAlso BNum(Grid.GetRow(R).Cells(Kolonne).Value) = BNum(Verdi))
        ' The grid's own Click handler, found by the grid's name, then runs as if the user had
        ' clicked.
        Kall(f, Grid.Name & "_Click", Grid, EventArgs.Empty)
    End Sub

    Private Shared Function Rad(ByVal Grid As Janus.Windows.GridEX.GridEX, ByVal Kolonne As String, ByVal Verdi As Object) As Janus.Windows.GridEX.GridEXRow
        ' Unlike Velg, matching uses Equals, so Verdi must have the cell's type. That is why the
        ' ID lookups in the balance-list test pass CLng.
        Return Enumerable.Range(0, Grid.RowCount).Select(Function(R) Grid.GetRow(R)).First(Function(R) R IsNot Nothing AndAlso R.Cells(Kolonne).Value.Equals(Verdi))
    End Function

    ''' <summary>The text of the pages in the preview windows whose title starts with Tittel.</summary>
    Private Function Vist(ByVal Tittel As String) As String
        ' Collects the text of every item in the matching previews, joined with line feeds. If no
        ' preview matches, the result is an empty string and Assert.Contains fails.
        Return String.Join(vbLf, Hoved.MdiChildren.OfType(Of PreviewForm).Where(Function(P) P.Text.StartsWith(Tittel)).SelectMany(Function(P) P.arv.Document.Pages).SelectMany(Function(S) S.Items).Where(Function(I) I.Text IsNot Nothing).Select(Function(I) I.Text))
    End Function

    Private Shared Function Tall(ByVal SQL As String) As Double
        ' Reads a scalar through BNum, so every amount is compared as a Double.
        Return BNum(Verdi(SQL))
    End Function

    Private Function Innbetaling(ByVal KID As Integer) As frm_Innbetaling
        ' The global current customer is set before the window is created and shown, so the window
        ' opens on that customer.
        Global.OblaRa.mod_Main.Kunde.ID = KID
        Dim f As New frm_Innbetaling With {.MdiParent = Hoved}
        f.Show()
        Return f
    End Function

    <Fact>
    Sub FaktureringenLagerEnSamlefakturaPerKundeOgSetterOrdreneFakturert()
        StartetDatabase()
        NyttHovedvindu()
        Dim A As Integer = NyKunde(1000, 14), B As Integer = NyKunde(1001, 30)
        Dim A1 As Integer = NyOrdre(A, 1000, 200), A2 As Integer = NyOrdre(A, 2000), B1 As Integer = NyOrdre(B, 1000)
        Fakturer()
        ' Customer A's two orders go on this one invoice.
        Dim FA As Integer = Tall("Select ID From Faktura Where KID=" & A)
        ' 1000 and 2000 with 25 % VAT, 200 without.
        Assert.Equal(3950.0, Tall("Select Hon From Faktura Where ID=" & FA))
        ' RestBel starts equal to Hon: 3000 × 1.25 = 3750 plus the VAT-free 200 is all still open.
        Assert.Equal(3950.0, Tall("Select RestBel From Faktura Where ID=" & FA))
        ' Each due date is today plus the customer's KredDager: 14 for A and 30 for B.
        Assert.Equal(Today.AddDays(14), Verdi("Select Forfall From Faktura Where ID=" & FA))
        Assert.Equal(Today.AddDays(30), Verdi("Select Forfall From Faktura Where KID=" & B))
        ' Invoice numbers run in customer order, with A first.
        Assert.Equal({1.0, 2.0}, {Tall("Select Nr From Faktura Where KID=" & A), Tall("Select Nr From Faktura Where KID=" & B)})
        For Each O As Integer In {A1, A2, B1}
            Assert.Equal(CInt(Ordrestatus.nFakturert), GetNotaStatus(O))
        Next
        Assert.Equal(FA, CInt(Tall("Select FaktID From TSkjema Where ID=" & A2)))
        ' No journal line of A1 or A2 may be left unbilled or point at another invoice.
        Assert.Equal(0.0, Tall("Select Count(*) From Journal Where TSkjemaID In (" & A1 & "," & A2 & ") And (Fakturert=0 Or FaktID<>" & FA & ")"))
        ' There is one SamleFaktura row for each of A's two billed orders.
        Assert.Equal(2.0, Tall("Select Count(*) From SamleFaktura Where FaktID=" & FA))
        ' Each invoice copy opens its own preview, titled with its number.
        Assert.Contains("Tannlege 1000", Vist("Fakturakopi: 1"))
        Assert.Contains("Tannlege 1001", Vist("Fakturakopi: 2"))
    End Sub

    ''' <summary>Fee and KID from the company card: the fee gets VAT only on an invoice with VAT
    ''' lines; the ledger line carries the whole invoice; the KID ends in a valid check digit.</summary>
    <Fact>
    Sub SamlefakturaFårGebyrOgKidOgKontolinjeMedHeleBeløpet()
        StartetDatabase()
        NyttHovedvindu()
        ' Sets FaktGebyr to 50 and turns UseOcr on. SettFirmaInfo then reloads the company card so
        ' Firm sees the change.
        LabCon.Execute("Update Company Set FaktGebyr=50, UseOcr=1")
        Firm.SettFirmaInfo()
        Dim A As Integer = NyKunde(1000), B As Integer = NyKunde(1001)
        NyOrdre(A, 1000)
        NyOrdre(B, 0, 800)
        Fakturer()
        Dim FA As Integer = Tall("Select ID From Faktura Where KID=" & A), FB As Integer = Tall("Select ID From Faktura Where KID=" & B)
        ' A's invoice is 1000 plus the 50 fee, both with 25 % VAT: 1250 + 62.5 = 1312.5. The fee
        ' line's VAT is 12.5.
        Assert.Equal(1312.5, Tall("Select Hon From Faktura Where ID=" & FA))
        Assert.Equal(12.5, Tall("Select MvaBel From Journal Where Kode=2500 And FaktID=" & FA))
        ' B has only VAT-free lines, so its fee stays at 50: 800 + 50 = 850, with no VAT on the
        ' fee.
        Assert.Equal(850.0, Tall("Select RestBel From Faktura Where ID=" & FB))
        Assert.Equal(0.0, Tall("Select MvaBel From Journal Where Kode=2500 And FaktID=" & FB))
        ' The Kode 3100 ledger line carries the invoice total, asserted in Hon for A and in Pris
        ' for B.
        Assert.Equal(1312.5, Tall("Select Hon From Journal Where Kode=3100 And FaktID=" & FA))
        Assert.Equal(850.0, Tall("Select Pris From Journal Where Kode=3100 And FaktID=" & FB))
        Dim Kid As String = Verdi("Select Ocr From Faktura Where ID=" & FB)
        ' The prefix is asserted as literal digits. Only the check digit after it is left to the
        ' loop below.
        Assert.StartsWith("111111" & "000000002", Kid)
        Dim Sum As Integer = 0
        For i As Integer = 0 To Kid.Length - 1
            ' This is the Luhn MOD10 check, counted from the rightmost digit. Every second digit
            ' is doubled and a two-digit product adds its digit sum (7 gives 14, which adds 1 + 4
            ' = 5). A valid KID gives a total divisible by 10.
            Dim d As Integer = Val(Kid(Kid.Length - 1 - i)) * If(i Mod 2 = 1, 2, 1)
            Sum += d \ 10 + d Mod 10
        Next
        Assert.Equal(0, Sum Mod 10)
    End Sub

    ''' <summary>Orders get their FaktKlarDato as they become ready; Hent utvalg lists the ready
    ''' orders of the chosen period and customers, and Faktura bills those alone.</summary>
    <Fact>
    Sub HentUtvalgViserKlareOrdreIPeriodenForKundene()
        StartetDatabase()
        NyttHovedvindu()
        Dim A As Integer = NyKunde(1000), B As Integer = NyKunde(1001)
        Dim A1 As Integer = NyOrdre(A, 1000, Status:=CInt(Ordrestatus.nInnmeldt)), A2 As Integer = NyOrdre(A, 2000, Status:=CInt(Ordrestatus.nInnmeldt)), B1 As Integer = NyOrdre(B, 500, Status:=CInt(Ordrestatus.nInnmeldt))
        For Each O As Integer In {A1, A2, B1}
            ' The orders reach the ready status through SettNotaStatus rather than a direct column
            ' write, so each one gets its FaktKlarDato.
            SettNotaStatus(O, Ordrestatus.nKlarTilFakturering)
        Next
        ' Only A2 is backdated, by ten days, so on opening the period spans Today-10 to Today.
        LabCon.Execute("Update TSkjema Set FaktKlarDato=" & sqlDato(Today.AddDays(-10)) & " Where ID=" & A2)
        Dim f As New frm_NyFakturaT
        f.Show()
        Assert.Equal(Today.AddDays(-10), CDate(f.cboFra.Value))
        Assert.Equal(Today, CDate(f.cboTil.Value))
        ' Moving the start to Today leaves A2 outside the period. With cboTilKunde at its first
        ' entry, B1 is not billed either, so only A1 becomes nFakturert.
        f.cboFra.Value = Today
        f.cboTilKunde.SelectedIndex = 0
        Kall(f, "cboHentUtvalg_Click", f.cboHentUtvalg, EventArgs.Empty)
        f.chkForfall.Checked = False
        Kall(f, "cmdOK_Click", f, EventArgs.Empty)
        Assert.Equal({CInt(Ordrestatus.nFakturert), CInt(Ordrestatus.nKlarTilFakturering), CInt(Ordrestatus.nKlarTilFakturering)}, {GetNotaStatus(A1), GetNotaStatus(A2), GetNotaStatus(B1)})
    End Sub

    <Fact>
    Sub FaktureringNektesMensEnOrdreErÅpen()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre(NyKunde(1000), 1000)
        ' A bare MDI child tagged Ordre plus the order ID stands in the place of that order's open
        ' window.
        Dim Ordrevindu As New Form With {.MdiParent = Hoved, .Tag = "Ordre" & O}
        Ordrevindu.Show()
        Dim Svar As Form = Nothing
        ' The next dialog is answered OK and kept, to show that a message was shown rather than
        ' the invoice window.
        SvarNesteDialog(DialogResult.OK, Sub(d) Svar = d)
        ' The Samlefaktura tool on the main window's toolbar is clicked with no sender.
        Kall(Hovedvindu(), "Toolbar_ToolClick", Nothing, New ToolClickEventArgs(New ButtonTool("Samlefaktura")))
        Assert.NotNull(Svar)
        Assert.IsNotType(Of frm_NyFakturaT)(Svar)
        Assert.Equal(CInt(Ordrestatus.nKlarTilFakturering), GetNotaStatus(O))
    End Sub

    ''' <summary>Slett Ordre takes an order under invoicing out (status 9, its appointment removed);
    ''' an invoiced order is refused.</summary>
    <Fact>
    Sub OrdreoversiktenSletterOrdreSomIkkeErFakturert()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim O As Integer = NyOrdre(K, 1000, Status:=CInt(Ordrestatus.nPaabegynt)), Fakturert As Integer = NyOrdre(K, 500, Status:=CInt(Ordrestatus.nFakturert))
        ' An appointment tied to the order, which deleting the order must remove.
        Ny("Timebok", "TSkjemaID", O, "KID", K, "Dato", Today)
        Dim f As New frm_NotaOversikt With {.MdiParent = Hoved}
        f.Show()
        Velg(f, f.oGrid, "ID", O)
        ' Yes confirms the question before the delete.
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.Tbar, "Slett Nota")
        Assert.Equal(CInt(Ordrestatus.nSlettet), GetNotaStatus(O))
        Assert.Null(Verdi("Select ID From Timebok Where TSkjemaID=" & O))
        Velg(f, f.oGrid, "ID", Fakturert)
        ' For the invoiced order only a message appears, answered OK, and its status stays
        ' nFakturert.
        SvarNesteDialog(DialogResult.OK)
        Verktøy(f, f.Tbar, "Slett Nota")
        Assert.Equal(CInt(Ordrestatus.nFakturert), GetNotaStatus(Fakturert))
    End Sub

    ''' <summary>Krediter Ordre makes a credit note order (shown in frm_Nota); Faktura then bills it
    ''' on its own as a credit note with a number of its own.</summary>
    <Fact>
    Sub KrediteringGirKreditnotaSomFaktureresForSeg()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim O As Integer = NyOrdre(K, 1000)
        Fakturer()
        Dim f As New frm_NotaOversikt With {.MdiParent = Hoved}
        f.Show()
        Velg(f, f.oGrid, "ID", O)
        Dim Nota As frm_Nota = Nothing
        ' The answers are nested: Yes to the credit question, then the next dialog, the frm_Nota
        ' showing the credit order, is caught.
        SvarNesteDialog(DialogResult.Yes, Sub(m) SvarNesteDialog(DialogResult.OK, Sub(n) Nota = n))
        Verktøy(f, f.Tbar, "Krediter Nota")
        Dim KN As Integer = Tall("Select ID From TSkjema Where KreditertOrdreID=" & O)
        Assert.True(Nota.IsKreditNota)
        Assert.Equal(KN, CInt(Nota.ID))
        Assert.Equal(CInt(Ordrestatus.nKreditert), GetNotaStatus(O))
        Assert.Equal(CInt(Ordrestatus.nKreditNota), GetNotaStatus(KN))
        ' The credit order copies the product line with its sign reversed, so 1000 becomes -1000.
        Assert.Equal(-1000.0, Tall("Select Hon From Journal Where Kode=110000 And TSkjemaID=" & KN))
        Fakturer()
        ' The credit note gets Nr 1 although invoice 1 already exists, so credit notes are
        ' numbered apart from invoices.
        Assert.Equal(1.0, Tall("Select Nr From Faktura Where Kredit<>0"))
        ' -1000 plus 25 % VAT is -1250, which is also booked on the Kode 3120 line.
        Assert.Equal(-1250.0, Tall("Select Hon From Faktura Where Kredit<>0"))
        Assert.Equal(-1250.0, Tall("Select Hon From Journal Where Kode=3120"))
        ' Once it is billed, the credit order itself becomes nKreditert.
        Assert.Equal(CInt(Ordrestatus.nKreditert), GetNotaStatus(KN))
        Assert.Contains("Kreditnota", Vist("Fakturakopi: 1"))
        ' New orders and credit notes draw their job numbers from one counter.
        NyOrdre(K, 100)
        ' O, its credit order and the new order each hold a different JobbNr, three in all.
        Assert.Equal(3.0, Tall("Select Count(Distinct JobbNr) From TSkjema"))
    End Sub

    ''' <summary>Delbetaling lowers the remaining amount; more than that, or nothing, is refused;
    ''' Full betaling settles the invoice and marks its orders paid.</summary>
    <Fact>
    Sub InnbetalingRegistrererDelOgFullBetaling()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim O As Integer = NyOrdre(K, 1000)
        Fakturer()
        Dim FaktID As Integer = Tall("Select ID From Faktura")
        Dim f As frm_Innbetaling = Innbetaling(K)
        Velg(f, f.iGrid, "ID", FaktID)
        ' The payment dialog is given 400, and its OK runs inside the answer, before the toolbar
        ' click returns.
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_BetalingGiro).txtHon.Text = "400"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Verktøy(f, f.Tbar, "Delbetaling")
        ' 1250 - 400 = 850 remains. The payment is booked as -400 on Kode 1030.
        Assert.Equal(850.0, Tall("Select RestBel From Faktura"))
        Assert.Equal(False, Verdi("Select Betalt From Faktura"))
        Assert.Equal(-400.0, Tall("Select Hon From Journal Where Kode=1030 And FaktID=" & FaktID))
        ' 900 is more than the 850 left, and 0 is nothing. Each is refused with a message answered
        ' OK, so RestBel stays at 850.
        For Each Beløp As String In {"900", "0"}
            Dim g As New frm_BetalingGiro With {.FaktID = FaktID, .bFull = False}
            g.Show()
            g.txtHon.Text = Beløp
            SvarNesteDialog(DialogResult.OK)
            Kall(g, "cmdOK_Click", g, EventArgs.Empty)
            g.Dispose()
        Next
        Assert.Equal(850.0, Tall("Select RestBel From Faktura"))
        Velg(f, f.iGrid, "ID", FaktID)
        ' For Full betaling the dialog is simply confirmed, paying the 850 left.
        SvarNesteDialog(DialogResult.OK, Sub(d) Kall(d, "cmdOK_Click", d, EventArgs.Empty))
        Verktøy(f, f.Tbar, "Full betaling")
        Assert.Equal(0.0, Tall("Select RestBel From Faktura"))
        Assert.Equal(True, Verdi("Select Betalt From Faktura"))
        Assert.Equal(CInt(Ordrestatus.nFaktBetalt), GetNotaStatus(O))
        ' The paid invoice drops out of the list of open invoices.
        Assert.Equal(0, f.iGrid.RowCount)
    End Sub

    ''' <summary>A credit note offset against an open invoice of the customer (Motregning).</summary>
    <Fact>
    Sub KreditnotaMotregnesMotÅpenFaktura()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim Åpen As Integer = Ny("Faktura", "KID", K, "Nr", 1, "Dato", Today, "Forfall", Today.AddDays(14), "Hon", 1250, "RestBel", 1250)
        ' A credit note of -500, with Kredit set, for the same customer.
        Dim KF As Integer = Ny("Faktura", "KID", K, "Nr", 1, "Dato", Today, "Hon", -500, "RestBel", -500, "Kredit", True)
        Dim f As frm_Innbetaling = Innbetaling(K)
        Velg(f, f.iGrid, "ID", KF)
        ' Yes agrees to offsetting. Then, in frm_Innbetaling_Avregn, the open invoice is chosen
        ' and OK is clicked.
        SvarNesteDialog(DialogResult.Yes, Sub(m) SvarNesteDialog(DialogResult.OK, Sub(d)
                                                                                      Dim a As frm_Innbetaling_Avregn = d
                                                                                      Velg(a, a.iGrid, "ID", Åpen)
                                                                                      Kall(a, "btnOK_Click", a, EventArgs.Empty)
                                                                                  End Sub))
        Verktøy(f, f.Tbar, "Full betaling")
        ' 1250 - 500 = 750 stays on the invoice, and the credit note is fully used.
        Assert.Equal(750.0, Tall("Select RestBel From Faktura Where ID=" & Åpen))
        Assert.Equal(0.0, Tall("Select RestBel From Faktura Where ID=" & KF))
        Assert.Equal(True, Verdi("Select Betalt From Faktura Where ID=" & KF))
    End Sub

    ''' <summary>Á konto betaling is booked on the customer, and the next invoice may use it.</summary>
    <Fact>
    Sub AkontobetalingBrukesPåNesteFaktura()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim f As frm_Innbetaling = Innbetaling(K)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_BetalingGiro).txtHon.Text = "500"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        ' No invoice is selected, so the 500 is booked on the customer as an unbilled line with
        ' CodeX 1.
        Verktøy(f, f.Tbar, "Akontobetaling")
        Assert.Equal(-500.0, Tall("Select Hon From Journal Where Kode=1030 And CodeX=1 And Fakturert=0 And KID=" & K))
        NyOrdre(K, 1000)
        ' Yes answers the dialog shown while invoicing, so the new invoice uses the 500.
        SvarNesteDialog(DialogResult.Yes)
        Fakturer()
        Dim FaktID As Integer = Tall("Select ID From Faktura")
        Assert.Equal(1250.0, Tall("Select Hon From Faktura"))
        ' 1250 invoiced less the 500 paid on account leaves 750. The prepayment line gets the
        ' invoice's FaktID and counts as billed.
        Assert.Equal(750.0, Tall("Select RestBel From Faktura"))
        Assert.Equal(FaktID, CInt(Tall("Select FaktID From Journal Where Kode=1030 And Fakturert<>0")))
    End Sub

    ''' <summary>Endre forfall moves the due date of the step the invoice is at, and logs it.</summary>
    <Fact>
    Sub EndreForfallFlytterForfalletForTrinnetFakturaenStårPå()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim Åpen As Integer = Ny("Faktura", "KID", K, "Nr", 1, "Dato", Today, "Forfall", Today.AddDays(14), "Hon", 1000, "RestBel", 1000)
        ' P is at reminder step 1 (Status 1), so the due date it is at is PurreForfall.
        Dim P As Integer = Ny("Faktura", "KID", K, "Nr", 2, "Dato", Today, "Forfall", Today, "PurreForfall", Today.AddDays(10), "Status", 1, "Hon", 500, "RestBel", 500)
        Dim f As frm_Innbetaling = Innbetaling(K)
        For Each ID As Integer In {Åpen, P}
            Velg(f, f.iGrid, "ID", ID)
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 CType(d, frm_Innbetaling_Forfall).cboDato.Value = Today.AddDays(30)
                                                 Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                             End Sub)
            Verktøy(f, f.Tbar, "Endre forfall")
        Next
        ' Åpen has its Forfall moved. P keeps its Forfall and gets the new PurreForfall. Each
        ' change adds one Kode 100000 log line.
        Assert.Equal(Today.AddDays(30), Verdi("Select Forfall From Faktura Where ID=" & Åpen))
        Assert.Equal(Today, Verdi("Select Forfall From Faktura Where ID=" & P))
        Assert.Equal(Today.AddDays(30), Verdi("Select PurreForfall From Faktura Where ID=" & P))
        Assert.Equal(2.0, Tall("Select Count(*) From Journal Where Kode=100000 And Tekst Like 'Endret forfall%'"))
    End Sub

    ''' <summary>On a reminded invoice Endre forfall compares with the reminder's due date, not the
    ''' invoice's: a new date equal to Forfall is saved and logged with the date it replaces, and OK
    ''' with the date unchanged logs nothing.</summary>
    <Fact>
    Sub EndreForfallPåPurretFakturaSammenlignerMedPurreforfallet()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim P As Integer = Ny("Faktura", "KID", K, "Nr", 1, "Dato", Today, "Forfall", Today, "PurreForfall", Today.AddDays(10), "Status", 1, "Hon", 500, "RestBel", 500)
        Dim Q As Integer = Ny("Faktura", "KID", K, "Nr", 2, "Dato", Today, "Forfall", Today, "PurreForfall", Today.AddDays(10), "Status", 1, "Hon", 500, "RestBel", 500)
        Dim f As frm_Innbetaling = Innbetaling(K)
        For Each ID As Integer In {P, Q}
            Velg(f, f.iGrid, "ID", ID)
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 ' Only P is given a new date, Today, which equals
                                                 ' its Forfall but not its PurreForfall. Q is
                                                 ' confirmed with its date unchanged.
                                                 If ID = P Then CType(d, frm_Innbetaling_Forfall).cboDato.Value = Today
                                                 Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                             End Sub)
            Verktøy(f, f.Tbar, "Endre forfall")
        Next
        Assert.Equal(Today, Verdi("Select PurreForfall From Faktura Where ID=" & P))
        ' The log text reads old date til new date, where the old date is the PurreForfall,
        ' Today+10.
        Assert.Contains(dFormat(Today.AddDays(10)) & " til " & dFormat(Today), CStr(Verdi("Select Tekst From Journal Where Kode=100000 And FaktID=" & P)))
        Assert.Null(Verdi("Select ID From Journal Where Tekst Like 'Endret forfall%' And FaktID=" & Q))
    End Sub

    <Fact>
    Sub TapTapsførerRestenOgOrdrene()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim O As Integer = NyOrdre(K, 1000)
        Fakturer()
        Dim FaktID As Integer = Tall("Select ID From Faktura")
        Dim f As frm_Innbetaling = Innbetaling(K)
        Velg(f, f.iGrid, "ID", FaktID)
        ' Yes confirms the write-off.
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.Tbar, "Tap")
        Assert.Equal(0.0, Tall("Select RestBel From Faktura"))
        Assert.Equal(True, Verdi("Select Betalt From Faktura"))
        ' The whole 1250 left is written off on Kode 1040, which settles the invoice.
        Assert.Equal(-1250.0, Tall("Select Hon From Journal Where Kode=1040 And FaktID=" & FaktID))
        Assert.Equal(CInt(Ordrestatus.nFaktTap), GetNotaStatus(O))
        Assert.True(Fakt.FaktIsTap(FaktID))
    End Sub

    ''' <summary>Purring takes each overdue invoice one step at a time with the days from the company
    ''' card: reminder, debt-collection notice, debt collection; one not yet due and a credit note
    ''' are left alone.</summary>
    <Fact>
    Sub PurringGårEttTrinnOmGangenMedDageneFraFirmakortet()
        StartetDatabase()
        NyttHovedvindu()
        ' Gives 3 bank days of grace, 5 days to pay a reminder and 7 for the debt-collection
        ' notice.
        LabCon.Execute("Update Company Set BankDager=3, Purredager=5, Inkassodager=7")
        Firm.SettFirmaInfo()
        Dim K As Integer = NyKunde(1000)
        NyOrdre(K, 1000)
        Fakturer()
        Dim Forfalt As Integer = Tall("Select ID From Faktura")
        ' Due 3 days ago, equal to BankDager, so this one is reminded. IkkeForfalt, due 2 days
        ' ago, is not.
        LabCon.Execute("Update Faktura Set Forfall=" & sqlDato(Today.AddDays(-3)))
        Dim IkkeForfalt As Integer = Ny("Faktura", "KID", K, "Nr", 8, "Dato", Today, "Forfall", Today.AddDays(-2), "Hon", 100, "RestBel", 100)
        ' The credit note is long past due but must not be reminded.
        Dim Kreditnota As Integer = Ny("Faktura", "KID", K, "Nr", 9, "Dato", Today, "Forfall", Today.AddDays(-30), "Hon", -100, "RestBel", -100, "Kredit", True)
        Dim f As frm_Innbetaling = Innbetaling(K)
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.Tbar, "Purring")
        Assert.Equal(1.0, Tall("Select Status From Faktura Where ID=" & Forfalt))
        ' The reminder is due Today + Purredager = Today+5, and a Kode 3200 line carries the 1250
        ' reminded.
        Assert.Equal(Today.AddDays(5), Verdi("Select PurreForfall From Faktura Where ID=" & Forfalt))
        Assert.Equal(1250.0, Tall("Select Pris From Journal Where Kode=3200 And FaktID=" & Forfalt))
        Assert.Contains("Purring", Vist("Forhåndsvisning"))
        Assert.Equal(0.0, Tall("Select Count(*) From Faktura Where Status<>0 And ID In (" & IkkeForfalt & "," & Kreditnota & ")"))
        ' Backdating PurreForfall by the same 3 days makes the next run move the invoice to step
        ' 2.
        LabCon.Execute("Update Faktura Set PurreForfall=" & sqlDato(Today.AddDays(-3)) & " Where ID=" & Forfalt)
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.Tbar, "Purring")
        Assert.Equal(2.0, Tall("Select Status From Faktura Where ID=" & Forfalt))
        ' The notice is due Today + Inkassodager = Today+7.
        Assert.Equal(Today.AddDays(7), Verdi("Select InkassoForfall From Faktura Where ID=" & Forfalt))
        Assert.Contains("Inkassovarsel", Vist("Forhåndsvisning"))
        ' Backdating again leads to step 3, which hands the invoice to debt collection with a Kode
        ' 3400 line.
        LabCon.Execute("Update Faktura Set InkassoForfall=" & sqlDato(Today.AddDays(-3)) & " Where ID=" & Forfalt)
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.Tbar, "Purring")
        Assert.Equal(3.0, Tall("Select Status From Faktura Where ID=" & Forfalt))
        Assert.Equal(1250.0, Tall("Select Pris From Journal Where Kode=3400 And FaktID=" & Forfalt))
        Assert.Contains("Oversendt til Inkasso", Vist("Forhåndsvisning"))
    End Sub

    ''' <summary>Skriv ut in Innbetaling prints the list of unpaid invoices on the default printer.</summary>
    <Fact>
    Sub UbetalteFakturaerSkrivesUt()
        StartetDatabase()
        NyttHovedvindu()
        Ny("Faktura", "KID", NyKunde(1000), "Nr", 1, "Dato", Today, "Forfall", Today, "Hon", 1000, "RestBel", 1000)
        ' Taken before printing, so Utskrift is given the time after which the print is looked
        ' for.
        Dim Før As Date = Now
        Dim f As frm_Innbetaling = Innbetaling(0)
        ' With customer 0 and cboPas at entry 1, the grid lists the single unpaid invoice.
        f.cboPas.SelectedIndex = 1
        Assert.Equal(1, f.iGrid.RowCount)
        Verktøy(f, f.Tbar, "Skriv ut")
        Assert.NotEqual("", Utskrift(Før))
    End Sub

    ''' <summary>Slett in Kundekonto reverses a credit note, a payment and an invoice; the balance
    ''' follows the remaining amount each time.</summary>
    <Fact>
    Sub KundekontoSletterKreditnotaBetalingOgFaktura()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim O As Integer = NyOrdre(K, 1000)
        Fakturer()
        Dim FaktID As Integer = Tall("Select ID From Faktura")
        Using Oversikt As New frm_NotaOversikt
            ' LagKreditnota runs directly on the invoiced order, without the dialogs, and the
            ' second Fakturer bills the credit note.
            Kall(Oversikt, "LagKreditnota", CLng(O))
        End Using
        Fakturer()
        ' A 400 part payment on the original invoice.
        Dim g As New frm_BetalingGiro With {.FaktID = FaktID, .bFull = False}
        g.Show()
        g.txtHon.Text = "400"
        Kall(g, "cmdOK_Click", g, EventArgs.Empty)
        Global.OblaRa.mod_Main.Kunde.ID = K
        Dim f As New frm_KontoUtskrift With {.MdiParent = Hoved, .Tag = "Kundekonto"}
        f.Show()
        ' Reads the closing balance from the row whose Tekst is Utgående saldo.
        Dim Saldo = Function() CDbl(Rad(f.sGrid, "Tekst", "Utgående saldo").Cells("Hon").Value)
        ' Selects the row with the given Kode, confirms Yes and clicks Slett. It then runs
        ' Timer1_Tick by hand before the balance is read again.
        Dim Slett = Sub(Kode As Integer)
                        Velg(f, f.sGrid, "Kode", Kode)
                        SvarNesteDialog(DialogResult.Yes)
                        Verktøy(f, f.tBar, "Slett")
                        Kall(f, "Timer1_Tick", f, EventArgs.Empty)
                    End Sub
        ' 1250 invoiced, -1250 credited and -400 paid give -400.
        Assert.Equal(1250.0 - 1250.0 - 400.0, Saldo())
        Slett(oKodeKreditnota)
        Assert.Null(Verdi("Select ID From Faktura Where Kredit<>0"))
        Assert.Null(Verdi("Select ID From TSkjema Where KreditertOrdreID=" & O))
        Assert.Equal(CInt(Ordrestatus.nFakturert), GetNotaStatus(O))
        ' Without the credit note the balance is 1250 - 400 = 850.
        Assert.Equal(850.0, Saldo())
        Slett(oKodeBank)
        ' Deleting the payment puts the full 1250 back on the invoice.
        Assert.Equal(1250.0, Tall("Select RestBel From Faktura Where ID=" & FaktID))
        Assert.Equal(1250.0, Saldo())
        ' Deleting the invoice marks it Slettet, returns the order to ready and unmarks its
        ' product lines, leaving a balance of 0.
        Slett(oKodeFaktura)
        Assert.Equal(True, Verdi("Select Slettet From Faktura Where ID=" & FaktID))
        Assert.Equal(CInt(Ordrestatus.nKlarTilFakturering), GetNotaStatus(O))
        Assert.Equal(0.0, Tall("Select Count(*) From Journal Where Fakturert<>0 And Kode=110000"))
        Assert.Equal(0.0, Saldo())
    End Sub

    <Fact>
    Sub OmsetningsskjemaetViserFakturertInnbetaltOgUteståendePerKunde()
        StartetDatabase()
        NyttHovedvindu()
        LabCon.Execute("Update Company Set FaktGebyr=50")
        Firm.SettFirmaInfo()
        Dim K As Integer = NyKunde(1000)
        ' 1000 with VAT and 200 without. Because the invoice has VAT lines, the 50 fee gets VAT
        ' too.
        NyOrdre(K, 1000, 200)
        Fakturer()
        Dim g As New frm_BetalingGiro With {.FaktID = Tall("Select ID From Faktura"), .bFull = False}
        g.Show()
        g.txtHon.Text = "400"
        Kall(g, "cmdOK_Click", g, EventArgs.Empty)
        Dim f As New frm_Oms
        f.Show(Hoved)
        f.cboFra.Value = Today
        f.cboTil.Value = Today
        f.optVis1.Checked = True
        Kall(f, "cmdHent_Click", f, EventArgs.Empty)
        Dim R = Rad(f.oGrid, "Kunde", "Tannlege 1000")
        ' FaktMva is 1000 × 1.25 = 1250 and FaktFri 200. Finans is the fee, 50 × 1.25 = 62.5, and
        ' Bank the 400 paid. Ute is 1250 + 200 + 62.5 - 400 = 1112.5.
        Assert.Equal(1250.0, R.Cells("FaktMva").Value)
        Assert.Equal(200.0, R.Cells("FaktFri").Value)
        Assert.Equal(62.5, R.Cells("Finans").Value)
        Assert.Equal(400.0, R.Cells("Bank").Value)
        Assert.Equal(1112.5, R.Cells("Ute").Value)
        Assert.Equal(K, CInt(R.Cells("KID").Value))
    End Sub

    ''' <summary>Two customers with the same name get a row each, with their own totals.</summary>
    <Fact>
    Sub OmsetningsskjemaetSkillerKunderMedSammeNavn()
        StartetDatabase()
        NyttHovedvindu()
        Dim A As Integer = NyKunde(1000), B As Integer = NyKunde(1001)
        ' Renames every Kontakt row, so only the KID tells the two customers apart.
        LabCon.Execute("Update Kontakt Set Firma='Tannlege Aas'")
        NyOrdre(A, 1000)
        NyOrdre(B, 1000)
        Fakturer()
        Dim f As New frm_Oms
        f.Show(Hoved)
        f.cboFra.Value = Today
        f.cboTil.Value = Today
        f.optVis1.Checked = True
        Kall(f, "cmdHent_Click", f, EventArgs.Empty)
        Dim Rader = Enumerable.Range(0, f.oGrid.RowCount).Select(Function(i) f.oGrid.GetRow(i)).Where(Function(R) R IsNot Nothing AndAlso R.Cells("Kunde").Value.Equals("Tannlege Aas"))
        ' There must be exactly one row per KID, each with 1000 × 1.25 = 1250.
        Assert.Equal({CDbl(A), CDbl(B)}, Rader.Select(Function(R) CDbl(R.Cells("KID").Value)).OrderBy(Function(x) x))
        Assert.All(Rader, Sub(R) Assert.Equal(1250.0, R.Cells("FaktMva").Value))
    End Sub

    ''' <summary>A reminded invoice without a reminder due date is listed like the others.</summary>
    <Fact>
    Sub InnbetalingListerPurretFakturaUtenPurreforfall()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Dim P As Integer = Ny("Faktura", "KID", K, "Nr", 1, "Dato", Today, "Forfall", Today, "Status", 1, "Hon", 500, "RestBel", 500)
        Dim f As frm_Innbetaling = Innbetaling(K)
        Assert.Equal(1, f.iGrid.RowCount)
        ' The grid's ID cell holds a Long.
        Assert.Equal(CLng(P), f.iGrid.GetRow(0).Cells("ID").Value)
    End Sub

    <Fact>
    Sub SaldolistenViserInngåendeBevegelseOgUtgåendeSaldo()
        StartetDatabase()
        NyttHovedvindu()
        Dim A As Integer = NyKunde(1000), B As Integer = NyKunde(1001)
        ' A's invoice is 40 days old, before the period starting Today-7, so it counts only in the
        ' opening balance.
        Ny("Journal", "KID", A, "Kode", oKodeFaktura, "Dato", Today.AddDays(-40), "Hon", 1000, "Pris", 1000)
        Ny("Journal", "KID", A, "Kode", oKodeBank, "Dato", Today, "Hon", -300, "Pris", -300)
        Ny("Journal", "KID", B, "Kode", oKodeFaktura, "Dato", Today, "Hon", 500, "Pris", 500)
        ' B's Purring line has Hon 0 and Pris 500, yet B's movement stays 500, so the list sums
        ' Hon and not Pris.
        Ny("Journal", "KID", B, "Kode", oKodePurring, "Dato", Today, "Hon", 0, "Pris", 500)
        Dim f As New frm_Saldo With {.MdiParent = Hoved}
        f.Show()
        f.cboFra.Value = Today.AddDays(-7)
        f.cboTil.Value = Today
        ' The grid is filled from the period and customer choice alone, with no fetch click.
        f.cboKunde.SelectedIndex = 1
        Dim RA = Rad(f.sGrid, "ID", CLng(A)), RB = Rad(f.sGrid, "ID", CLng(B))
        ' A: opening 1000, movement -300, closing 700. B: opening 0, movement 500, closing 500.
        Assert.Equal({1000.0, -300.0, 700.0}, {RA.Cells("IB").Value, RA.Cells("Bevegelse").Value, RA.Cells("UB").Value})
        Assert.Equal({0.0, 500.0, 500.0}, {RB.Cells("IB").Value, RB.Cells("Bevegelse").Value, RB.Cells("UB").Value})
    End Sub

    ''' <summary>Kundekonto opens on the customer's whole journal span; over a later start date the
    ''' closing balance is the opening balance plus the period.</summary>
    <Fact>
    Sub KundekontoViserJournalspennetOgUtgåendeSaldoMedInngående()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Ny("Journal", "KID", K, "Kode", oKodeFaktura, "Dato", Today.AddYears(-1), "Hon", 500, "Pris", 500, "Tekst", "Faktura i fjor")
        Ny("Journal", "KID", K, "Kode", oKodeBank, "Dato", Today, "Hon", -200, "Pris", -200, "Tekst", "Bank")
        Global.OblaRa.mod_Main.Kunde.ID = K
        Dim f As New frm_KontoUtskrift With {.MdiParent = Hoved, .Tag = "Kundekonto"}
        f.Show()
        ' On opening, the start date reaches back to last year's entry, so that entry is listed.
        Assert.Equal(500.0, CDbl(Rad(f.sGrid, "Tekst", "Faktura i fjor").Cells("Hon").Value))
        f.cboFra.Value = Today
        Kall(f, "cmdHent_Click", f.cmdHent, EventArgs.Empty)
        ' From Today, last year's 500 becomes the opening balance, and 500 - 200 = 300 is the
        ' closing balance.
        Assert.Equal(500.0, CDbl(Rad(f.sGrid, "Tekst", "Inngående saldo").Cells("Hon").Value))
        Assert.Equal(300.0, CDbl(Rad(f.sGrid, "Tekst", "Utgående saldo").Cells("Hon").Value))
    End Sub

    ''' <summary>Kundekonto opened for one customer, as Omsetning opens it, fetches and prints that
    ''' customer, not the one chosen elsewhere.</summary>
    <Fact>
    Sub KundekontoForEnKundeHenterOgSkriverUtDenKunden()
        StartetDatabase()
        NyttHovedvindu()
        Dim K As Integer = NyKunde(1000)
        Ny("Journal", "KID", K, "Kode", oKodeBank, "Dato", Today, "Hon", -200, "Pris", -200, "Tekst", "Bank")
        ' The global customer is a different one, which the window must ignore because its ID is
        ' set.
        Global.OblaRa.mod_Main.Kunde.ID = NyKunde(1001)
        Dim f As New frm_KontoUtskrift With {.ID = K}
        f.Show()
        Kall(f, "cmdHent_Click", f.cmdHent, EventArgs.Empty)
        Assert.Equal(-200.0, CDbl(Rad(f.sGrid, "Tekst", "Bank").Cells("Hon").Value))
        Dim Start As Date = Now
        Kall(f, "cmdPrint_Click", f.cmdPrint, EventArgs.Empty)
        ' Both prints are titled with the customer K. The one from the toolbar also adds the start
        ' date.
        Assert.NotEqual("", Utskrift(Start, "Kontoutskrift Tannlege 1000"))
        Verktøy(f, f.tBar, "Skriv ut")
        Assert.NotEqual("", Utskrift(Start, "Kontoutskrift Tannlege 1000 " & dFormat(f.cboFra.Value)))
    End Sub

    ''' <summary>A credit note order's line discount is booked as a reduction, as the collective
    ''' invoice books its discount.</summary>
    <Fact>
    Sub LinjerabattPåKreditnotaordreFøresSomFradrag()
        StartetDatabase()
        NyttHovedvindu()
        NyOrdre(NyKunde(1000), 180, Status:=CInt(Ordrestatus.nKreditNota))
        ' Two at 100 with 10 % off gives a discount of 20, with 5 VAT at 25 %. Both are booked as
        ' negatives on oKodeMvaRab.
        LabCon.Execute("Update Journal Set Ant=2, Pris=100, Rabatt=10 Where Kode=110000")
        Fakturer()
        Assert.Equal({-20.0, -5.0}, {Tall("Select Hon From Journal Where Kode=" & oKodeMvaRab), Tall("Select MvaBel From Journal Where Kode=" & oKodeMvaRab)})
    End Sub

    ''' <summary>Reversing a payment whose journal line is gone answers False in both forms.</summary>
    <Fact>
    Sub RevInnbetUtenJournallinjeSvarerNei()
        StartetDatabase()
        Assert.False(Fakt.RevInnbet(999, 1))
        Assert.False(Fakt.RevInnbet(999L, 1L))
    End Sub

    ''' <summary>A credited line's own discount is taken off the credit note line.</summary>
    <Fact>
    Sub KrediteringFjernerLinjerabatten()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre(NyKunde(1000), 900)
        ' The product line is priced at 1000 with 10 % off, so 900 net.
        LabCon.Execute("Update Journal Set Pris=1000, Rabatt=10 Where Kode=110000")
        Dim KN As Long
        Using Oversikt As New frm_NotaOversikt
            KN = Kall(Oversikt, "LagKreditnota", CLng(O))
        End Using
        ' The credit line carries the net 900 as its price and Rabatt 0, so the discount is not
        ' taken twice.
        Assert.Equal({0.0, 900.0}, {Tall("Select Rabatt From Journal Where Kode=110000 And TSkjemaID=" & KN), Tall("Select Pris From Journal Where Kode=110000 And TSkjemaID=" & KN)})
    End Sub

    ''' <summary>An order that can't be staged for the collective invoice keeps its status.</summary>
    <Fact>
    Sub OrdreSomIkkeKanSamlesBeholderStatus()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre(NyKunde(1000), 1000)
        ' The product line's Mva flag becomes NULL, and the OK answers the message this brings up
        ' during invoicing.
        LabCon.Execute("Update Journal Set Mva=NULL Where Kode=110000")
        SvarNesteDialog(DialogResult.OK)
        Fakturer()
        Assert.Equal(CInt(Ordrestatus.nKlarTilFakturering), GetNotaStatus(O))
    End Sub

    ''' <summary>The invoice class's own credit run sets a credit note order to Kreditert.</summary>
    <Fact>
    Sub KreditnotaFraFakturaklassenSetterOrdrenKreditert()
        StartetDatabase()
        NyttHovedvindu()
        Dim O As Integer = NyOrdre(NyKunde(1000), -1000, Status:=CInt(Ordrestatus.nKreditNota))
        ' Called directly on the class with a -1000 credit order: -1000 × 1.25 = -1250, both on
        ' the invoice and on the oKodeKreditnota line.
        Fakt.LagKreditnota(O)
        Assert.Equal(-1250.0, Tall("Select Hon From Faktura Where Kredit<>0"))
        Assert.Equal(-1250.0, Tall("Select Hon From Journal Where Kode=" & oKodeKreditnota))
        Assert.Equal(CInt(Ordrestatus.nKreditert), GetNotaStatus(O))
    End Sub
End Class
