Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>
''' The forms frm_Main opens that were missing: Pasienter, Fargekoder, Avdelinger, Om and
''' Fakturaliste. Switching user (frm_Passord) is in BrukerTests.
''' </summary>
Public Class SkjemaTests
    ''' <summary>
    ''' Raises a toolbar click as the toolbar would, passing the tool with key Nøkkel to the form's
    ''' private handler. Kall finds that handler by reflection with case counted, so Handler must
    ''' match its spelling exactly.
    ''' </summary>
    Private Shared Sub Verktøy(ByVal f As Form, ByVal Tbar As UltraToolbarsManager, ByVal Nøkkel As String, Optional ByVal Handler As String = "TBar_ToolClick")
        Kall(f, Handler, Tbar, New ToolClickEventArgs(Tbar.Tools(Nøkkel)))
    End Sub

    <Fact>
    Sub PasienterListesOgNyPasientLeggesTil()
        ' A started database and one seeded patient, so the list must open with exactly one row.
        StartetDatabase()
        Ny("Pasient", "Ref", "P1", "Navn", "Ola Pasient", "Post", "0150")
        Dim f As New frm_Pasienter
        f.Show()
        Try
            Assert.Equal(1, f.kGrid.RowCount)
            Assert.Equal("Ola Pasient", f.kGrid.GetRow(0).Cells("Navn").Value)
            ' This is set up before the click because "Ny" is expected to show frm_Pasient modally
            ' and block; the timer then fills the fields, runs cmdOK_Click and closes the dialog
            ' with OK.
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 Dim p As frm_Pasient = d
                                                 p.txtRef.Text = "P2"
                                                 p.txtNavn.Text = "Kari Pasient"
                                                 Kall(p, "cmdOK_Click", p.cmdOK, EventArgs.Empty)
                                             End Sub)
            Verktøy(f, f.Tbar, "Ny", "Tbar_ToolClick")
            Assert.Equal(2, f.kGrid.RowCount)
            Assert.Equal("P2", Verdi("Select Ref From Pasient Where Navn='Kari Pasient'"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub FargekodeLeggesTilEndresOgSlettes()
        StartetDatabase()
        Ny("FargeSkala", "Type", FargeVita, "Farge", "A1")
        Dim f As New frm_FargeKoder
        f.Show()
        Try
            Verktøy(f, f.TBar, "Ny")
            ' Type values are taken to start at 1 in the order of cboType's items, so type
            ' FargeChroma sits at index FargeChroma - 1.
            f.cboType.SelectedIndex = FargeChroma - 1
            f.txtFarge.Text = "110"
            f.txtTekst.Text = "Hvit"
            Verktøy(f, f.TBar, "Lagre")
            ' This ID fixes the row that the later edit and delete are checked against.
            Dim ID As Integer = Verdi("Select ID From FargeSkala Where Farge='110'")
            Assert.Equal(FargeChroma, CInt(Verdi("Select Type From FargeSkala Where ID=" & ID)))
            Assert.Equal(2, f.Grid.RowCount)
            ' The grid lists by Type: the new code is row 2; picking it shows it in the fields.
            f.Grid.Row = 2
            Assert.Equal("110", f.txtFarge.Text)
            f.txtTekst.Text = "Hvit 2"
            Verktøy(f, f.TBar, "Lagre")
            Assert.Equal("Hvit 2", Verdi("Select Tekst From FargeSkala Where ID=" & ID))
            ' Still two rows, so the second Lagre changed the picked code instead of adding one.
            Assert.Equal(2, CInt(Verdi("Select Count(*) From FargeSkala")))
            ' Slett asks for confirmation, and Yes lets the delete go ahead.
            SvarNesteDialog(DialogResult.Yes)
            Verktøy(f, f.TBar, "Slett")
            Assert.Null(Verdi("Select ID From FargeSkala Where ID=" & ID))
            Assert.Equal(1, f.Grid.RowCount)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub AvdelingLeggesTilEndresOgSlettes()
        StartetDatabase()
        Ny("Avdeling", "Navn", "Gips")
        Dim f As New frm_Avdeling
        f.Show()
        Try
            Verktøy(f, f.TBar, "Ny")
            f.txtNavn.Text = "Protese"
            Verktøy(f, f.TBar, "Lagre")
            Dim ID As Integer = Verdi("Select ID From Avdeling Where Navn='Protese'")
            Assert.Equal(2, f.Grid.RowCount)
            f.Grid.Row = 2
            Assert.Equal("Protese", f.txtNavn.Text)
            f.txtNavn.Text = "Protese og gull"
            Verktøy(f, f.TBar, "Lagre")
            Assert.Equal("Protese og gull", Verdi("Select Navn From Avdeling Where ID=" & ID))
            ' Still two rows, so saving the picked department updated it in place.
            Assert.Equal(2, CInt(Verdi("Select Count(*) From Avdeling")))
            SvarNesteDialog(DialogResult.Yes)
            Verktøy(f, f.TBar, "Slett")
            Assert.Null(Verdi("Select ID From Avdeling Where ID=" & ID))
            ' Verdi reads the first field of the first row; with one row left, it must be the
            ' seeded Gips.
            Assert.Equal("Gips", Verdi("Select Navn From Avdeling"))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub OmViserProgrammetsNavnOgVersjon()
        StartetDatabase()
        Dim Tekst As String = ""
        ' The main window is disposed before the assert, which only reads what the dialog callback
        ' captured.
        Using f As New frm_Main
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 Dim o As frm_About = d
                                                 Tekst = o.lblNavn.Text & " " & o.lblVersjon.Text
                                             End Sub)
            ' frm_Main's toolbar is iToolbar and its handler is Toolbar_ToolClick, not the TBar
            ' default.
            Verktøy(f, f.iToolbar, "Om", "Toolbar_ToolClick")
        End Using
        ' Expects the program name, then "Versjon" and the four-part version of the assembly that
        ' holds frm_About.
        Assert.Equal("OblaRa Versjon " & GetType(frm_About).Assembly.GetName().Version.ToString(), Tekst)
    End Sub

    <Fact>
    Sub FakturalistenViserÅretsFakturaerForKundeutvalget()
        StartetDatabase()
        ' Ny returns each customer's new ID, which the invoices store as KID.
        Dim Per As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Per")
        Dim Berg As Integer = Ny("Kontakt", "KundeNr", 1001, "Firma", "Berg Kari")
        ' As invoicing leaves them; a reversed invoice is kept with Slettet set.
        Ny("Faktura", "Nr", 1, "KID", Per, "Dato", Today, "Forfall", Today.AddDays(10), "Hon", 3000, "RestBel", 3000)
        Ny("Faktura", "Nr", 2, "KID", Berg, "Dato", Today, "Forfall", Today.AddDays(10), "Hon", 500, "RestBel", 500)
        Ny("Faktura", "Nr", 3, "KID", Per, "Dato", Today, "Forfall", Today.AddDays(10), "Hon", 700, "RestBel", 700, "Slettet", True)
        ' Invoice 3 is reversed and invoice 4 falls in last year, so neither should be listed.
        Ny("Faktura", "Nr", 4, "KID", Per, "Dato", DateSerial(Year(Today) - 1, 12, 31), "Hon", 900, "RestBel", 900)
        Dim f As New frm_FakturaListe
        f.Show()
        Try
            ' On opening, the list shows this year's invoices not marked Slettet, in number order:
            ' 1 and 2.
            Assert.Equal({1, 2}, Enumerable.Range(0, f.GridEX1.RowCount).Select(Function(i) CInt(f.GridEX1.GetRow(i).Cells("Nr").Value)))
            ' Index 0 is expected to be Tannlege Per, so fetching the selection leaves only
            ' invoice 1.
            f.cboTilKunde.SelectedIndex = 0
            Kall(f, "cboHentUtvalg_Click", f.cboHentUtvalg, EventArgs.Empty)
            Assert.Equal(1, f.GridEX1.RowCount)
            Assert.Equal("Tannlege Per", f.GridEX1.GetRow(0).Cells("Firma").Value)
        Finally
            f.Close()
        End Try
    End Sub
End Class
