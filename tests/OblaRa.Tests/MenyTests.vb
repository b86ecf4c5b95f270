Imports OblaRa

''' <summary>
''' The menus and toolbars (Infragistics toolbars manager): the items the toolbars show,
''' clicked as a user clicks them, and what frm_Main's timer changes on them.
''' </summary>
Public Class MenyTests
    ''' <summary>Every shown instance (menu item, button) of the tool Nøkkel on the form's toolbars.</summary>
    Private Shared Function Element(ByVal f As Control, ByVal Nøkkel As String) As List(Of ToolStripItem)
        ' Matches are collected at every depth, so a tool shown both as a menu item and as a
        ' toolbar button is returned once for each place. Callers that expect one place use
        ' Single, which fails on zero or on two.
        Dim Funn As New List(Of ToolStripItem)
        ' The lambda calls itself through Gå. It checks each item's name, then descends into the
        ' items of any drop-down, so tools inside submenus are found too.
        Dim Gå As Action(Of ToolStripItemCollection) = Sub(Items)
                                                           For Each it As ToolStripItem In Items
                                                               If it.Name = Nøkkel Then Funn.Add(it)
                                                               If TypeOf it Is ToolStripDropDownItem Then Gå(CType(it, ToolStripDropDownItem).DropDownItems)
                                                           Next
                                                       End Sub
        For Each ts As ToolStrip In Linjer(f)
            Gå(ts.Items)
        Next
        Return Funn
    End Function

    ''' <summary>
    ''' A ToolStrip is returned as it is and not searched further. Strips that sit inside the hosted
    ''' controls of another strip are therefore never found here.
    ''' </summary>
    Private Shared Function Linjer(ByVal c As Control) As IEnumerable(Of ToolStrip)
        Return c.Controls.Cast(Of Control).SelectMany(Function(x) If(TypeOf x Is ToolStrip, {CType(x, ToolStrip)}, Linjer(x)))
    End Function

    Private Shared Sub Klikk(ByVal f As Control, ByVal Nøkkel As String)
        ' First throws InvalidOperationException when no toolbar has the name, so the test fails
        ' at the click and not at a later assertion.
        Element(f, Nøkkel).First().PerformClick()
    End Sub

    Private Shared Sub LukkVinduer()
        ' ToList takes a snapshot first, because closing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
    End Sub

    <Fact>
    Sub HovedmenyenOgVerktøylinjeneÅpnerSkjemaene()
        StartetDatabase()
        LukkVinduer()
        Dim f As frm_Main = Hovedvindu()
        Try
            Dim Meny As MenuStrip = Linjer(f).OfType(Of MenuStrip).Single()
            ' Ampersands mark access keys in the menu texts and are removed before comparing, so
            ' "&Fil" compares as "Fil".
            Assert.Equal({"Fil", "Innstillinger", "Rapporter", "Regnskap", "Ordre"}, Meny.Items.Cast(Of ToolStripItem).Select(Function(i) i.Text.Replace("&", "")))
            Dim Innstillinger As ToolStripMenuItem = Element(f, "Innstillinger").Single()
            ' Only items with Available set are compared, so entries the form hides from the menu
            ' do not count.
            Assert.Equal({"Firmakort", "Materialgrupper", "Fargekoder", "Prosedyrer", "Avdelinger", "Avvikstyper", "Standard registre", "Brukere", "Skrivere"},
                         Innstillinger.DropDownItems.OfType(Of ToolStripMenuItem).Where(Function(i) i.Available).Select(Function(i) i.Text.Replace("&", "")))
            Assert.Equal("Kunder", Element(f, "Tannleger").Single().Text)
            ' The user combo is hosted on a tool strip, so its Parent is that strip and not the
            ' form.
            Assert.IsAssignableFrom(Of ToolStrip)(f.cboBrukere.Parent)
            Klikk(f, "Prosedyrer")
            Klikk(f, "Tannleger")
            Klikk(f, "Saldo")
            Klikk(f, "Produktstatistikk")
            ' There is one child form for each click, compared in the order of the clicks.
            Assert.Equal({GetType(frm_Prosedyrer), GetType(frm_Kunder), GetType(frm_Saldo), GetType(frm_ProduktStatistikk)}, f.MdiChildren.Select(Function(c) c.GetType()))
            Dim Dialog As Form = Nothing
            ' Cancel answers the dialog that the next click opens. The callback keeps that form so
            ' its type can be checked once the click returns.
            SvarNesteDialog(DialogResult.Cancel, Sub(d) Dialog = d)
            Klikk(f, "Avvik pr. Kunde")
            Assert.IsType(Of frm_rptAvvik_Kunde)(Dialog)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub TimerenViserKundensVerktøyOgTannlegenOgStengerNyOrdreUtenLisens()
        StartetDatabase()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        Dim f As frm_Main = Hovedvindu()
        Try
            ' The first tick runs with no customer and no licence, the second with both, so each
            ' pair of assertions shows what the timer switches.
            Kunde.ID = 0
            LisensStatus = eLisensstatus.lsNone
            Kall(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
            ' Any is used here instead of Single, so the check holds whether the tool has no place
            ' or several.
            Assert.False(Element(f, "Kundekonto2").Any(Function(i) i.Available))
            Assert.False(Element(f, "Journalutskrift").Any(Function(i) i.Available))
            Assert.Equal("", Element(f, "Tannlege").Single().Text)
            Assert.False(Element(f, "NyOrdre").Single().Enabled)
            Kunde.ID = KID
            LisensStatus = eLisensstatus.lsOK
            Kall(f, "Timer1_Tick", f.Timer1, EventArgs.Empty)
            Assert.True(Element(f, "Kundekonto2").Single().Available)
            Assert.True(Element(f, "Journalutskrift").Single().Available)
            ' The label joins the customer's number and firm with a space: KundeNr 1000 and Firma
            ' "Tannlege Ola" give "1000 Tannlege Ola".
            Assert.Equal("1000 Tannlege Ola", Element(f, "Tannlege").Single().Text)
            Assert.True(Element(f, "NyOrdre").Single().Enabled)
        Finally
            ' Kunde.ID is shared state and is reset here, so this customer does not reach later
            ' tests.
            Kunde.ID = 0
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub VerktøylinjeneIRegistreneSenderNøklene()
        StartetDatabase()
        LukkVinduer()
        ' Each register form's Lukk tool must close it. A closed modeless form is disposed, and
        ' f.Name in the message tells which form failed.
        For Each f As Form In {New frm_Kunder, New frm_Produkter, New frm_MatTann, New frm_Brukere, New frm_NotaOversikt}
            f.Show()
            Klikk(f, "Lukk")
            Assert.True(f.IsDisposed, f.Name)
        Next
        Dim k As New frm_Kunder
        k.Show()
        Dim Kort As Form = Nothing
        ' The "Ny" tool opens the customer card as a dialog, and Cancel answers it.
        SvarNesteDialog(DialogResult.Cancel, Sub(d) Kort = d)
        Klikk(k, "Ny")
        Assert.IsType(Of frm_Kontakt)(Kort)
        k.Close()
    End Sub
End Class
