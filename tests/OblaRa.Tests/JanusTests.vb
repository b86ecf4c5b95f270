Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>The jobs that rest on the Janus controls: the customer panel, Kunder, Ordreoversikt, Timebok, Produktstatistikk.</summary>
Public Class JanusTests
    ''' <summary>Closes the windows earlier tests left open: the program opens orders in Application.OpenForms(0).</summary>
    Private Shared Sub LukkVinduer()
        ' The open forms are copied with ToList first. Closing a form removes it from
        ' Application.OpenForms, and that would break a loop running over the live collection.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
    End Sub

    ''' <summary>The record rows a grid shows (RowCount also counts a total row).</summary>
    Private Shared Function Poster(ByVal g As Janus.Windows.GridEX.GridEX) As Integer
        ' Counts the row indices for which GetRow returns something. Example: three orders plus a
        ' total row give a RowCount of 4. The total row yields Nothing, so the result is 3.
        Return Enumerable.Range(0, g.RowCount).Count(Function(i) g.GetRow(i) IsNot Nothing)
    End Function

    Private Shared Sub Verktøy(ByVal f As Form, ByVal Tbar As UltraToolbarsManager, ByVal Nøkkel As String)
        ' Builds the click argument from the toolbar's tool with key Nøkkel. It hands that to the
        ' form's Tbar_ToolClick, the handler every toolbar button goes through.
        Kall(f, "Tbar_ToolClick", Tbar, New ToolClickEventArgs(Tbar.Tools(Nøkkel)))
    End Sub

    <Fact>
    Sub KundepaneletVelgerKundenOgÅpnerKortet()
        StartetDatabase()
        ' The two customers sit in groups 1 and 2. Filtering on group 1 should therefore show one
        ' row, and "all groups" (value -1) should show two.
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola", "FNavn", "Ola", "ENavn", "Hansen", "Post", "", "KundeGruppe", 1)
        Ny("Kontakt", "KundeNr", 1001, "Firma", "Berg Kari", "KundeGruppe", 2)
        Dim f As frm_Main = Hovedvindu()
        Try
            ' As Load leaves it: the group items (value -1 is all groups), then IsLoaded.
            f.cboKundeGrp.Items.Add("<Alle Grupper>", -1)
            f.cboKundeGrp.Items.Add("Gruppe 1", 1)
            GetType(frm_Main).GetField("IsLoaded", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(f, True)
            ' IsLoaded is already true at this point, so this selection change refilters kGrid.
            ' Index 1 is group 1 and index 0 is all groups.
            f.cboKundeGrp.SelectedIndex = 1
            Assert.Equal(1, f.kGrid.RowCount)
            f.cboKundeGrp.SelectedIndex = 0
            Assert.Equal(2, f.kGrid.RowCount)
            f.kGrid.Row = 1
            ' The click sets the shared Kunde.ID to the selected row's customer. The double-click
            ' that follows opens the card for that customer.
            Kall(f, "kGrid_Click", f.kGrid, EventArgs.Empty)
            Assert.Equal(Hansen, Kunde.ID)
            Dim Kort As frm_Kontakt = Nothing
            SvarNesteDialog(DialogResult.Cancel, Sub(k) Kort = k)
            Kall(f, "kGrid_DoubleClick", f.kGrid, EventArgs.Empty)
            Assert.Equal("Ola", Kort.txtFNavn.Text)
        Finally
            f.Dispose() ' its timer stops
        End Try
    End Sub

    <Fact>
    Sub KunderNyEndreSkrivUtOgSlett()
        StartetDatabase()
        LukkVinduer()
        Dim f As New frm_Kunder
        f.Show()
        Try
            ' The callback fills in first and last name on the customer card and presses OK. Firma
            ' then reads last name, a space, first name, as the grid assertion shows.
            SvarNesteDialog(DialogResult.OK, Sub(k)
                                                 CType(k, frm_Kontakt).txtFNavn.Text = "Kari"
                                                 CType(k, frm_Kontakt).txtENavn.Text = "Berg"
                                                 Kall(k, "cmdOK_Click", k, EventArgs.Empty)
                                             End Sub)
            Verktøy(f, f.Tbar, "Ny")
            Assert.Equal("Berg Kari", f.kGrid.GetRow(0).Cells("Firma").Value)
            f.kGrid.Row = 0
            ' The click makes the new customer current, so "Endre" opens the card for that
            ' customer.
            Kall(f, "kGrid_Click", f.kGrid, EventArgs.Empty)
            SvarNesteDialog(DialogResult.OK, Sub(k)
                                                 CType(k, frm_Kontakt).txtTlf1.Text = "55443322"
                                                 Kall(k, "cmdOK_Click", k, EventArgs.Empty)
                                             End Sub)
            Verktøy(f, f.Tbar, "Endre")
            Assert.Equal("55443322", f.kGrid.GetRow(0).Cells("Tlf1").Value)
            ' The time is taken before printing so that Utskrift is asked only about printed
            ' output from this point on, checked for the given texts.
            Dim Start As Date = Now
            Verktøy(f, f.Tbar, "Skriv ut")
            Assert.NotEqual("", Utskrift(Start, "Kunder", "Berg Kari", "55443322"))
            ' Yes answers the delete confirmation. Both the grid and the Kontakt table must then
            ' be empty.
            SvarNesteDialog(DialogResult.Yes)
            Verktøy(f, f.Tbar, "Slett")
            Assert.Equal(0, f.kGrid.RowCount)
            Assert.Equal(0, CInt(Verdi("Select Count(*) From Kontakt")))
        Finally
            f.Close()
            bUpdateTannlegeGridMain = False ' the card's OK raised it for frm_Main's timer, which is not running here
        End Try
    End Sub

    <Fact>
    Sub OrdreoversiktFiltrererPåStatusOgKundeOgViserKreditnotaRødt()
        StartetDatabase()
        LukkVinduer()
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola")
        Dim Berg As Integer = Ny("Kontakt", "KundeNr", 1001, "Firma", "Berg Kari")
        Ny("TSkjema", "KID", Hansen, "JobbNr", 1, "StatusID", CInt(Ordrestatus.nInnmeldt), "Sum", 1500)
        Ny("TSkjema", "KID", Berg, "JobbNr", 2, "StatusID", CInt(Ordrestatus.nKlarTilFakturering), "Sum", 3000)
        ' There are three orders with different statuses, and the credit note has a negative sum.
        ' Status index 0 lists all three.
        Dim Kreditnota As Integer = Ny("TSkjema", "KID", Hansen, "JobbNr", 3, "StatusID", CInt(Ordrestatus.nKreditNota), "Sum", -1500)
        Dim f As New frm_NotaOversikt
        f.Show()
        Try
            f.cboStatus.SelectedIndex = 0
            Assert.Equal(3, Poster(f.oGrid))
            ' The credit-note entry is found by its item value rather than by its position in the
            ' list.
            f.cboStatus.SelectedIndex = Enumerable.Range(0, f.cboStatus.Items.Count).First(Function(i) f.cboStatus.Items(i).Value = CInt(Ordrestatus.nKreditNota))
            Assert.Equal(1, Poster(f.oGrid))
            Assert.Equal(Kreditnota, CInt(f.oGrid.GetRow(0).Cells("ID").Value))
            ' The credit note's row is drawn in red.
            f.oGrid.ClearSelection()
            Dim Bilde As New Bitmap(f.oGrid.Width, f.oGrid.Height)
            f.oGrid.DrawToBitmap(Bilde, New Rectangle(0, 0, Bilde.Width, Bilde.Height))
            Dim Rad As Rectangle = f.oGrid.GetRowDisplayRectangle(0, False)
            ' Succeeds if any pixel inside the first row's rectangle is strongly red: R above 150,
            ' with G and B below 80.
            Assert.True(Enumerable.Range(Rad.Left, Rad.Width).Any(Function(x) Enumerable.Range(Rad.Top, Rad.Height).Any(Function(y)
                                                                                                                          Dim c = Bilde.GetPixel(x, y)
                                                                                                                          Return c.R > 150 AndAlso c.G < 80 AndAlso c.B < 80
                                                                                                                      End Function)))
            f.cboStatus.SelectedIndex = 0
            Kunde.ID = Berg
            ' The status filter is back to all, and Kunde.ID is set before the customer filter is
            ' chosen. The one remaining row must carry that customer's KID.
            f.cboKunde.SelectedIndex = 1
            Assert.Equal(1, Poster(f.oGrid))
            Assert.Equal(Berg, CInt(f.oGrid.GetRow(0).Cells("KID").Value))
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub TimebokenViserUkensAvtalerOgDobbeltklikkÅpnerOrdren()
        StartetDatabase()
        LukkVinduer()
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola")
        Dim Ordre As Integer = Ny("TSkjema", "KID", Hansen, "WID", 111111, "JobbNr", 1, "StatusID", CInt(Ordrestatus.nInnmeldt), "Ferdig", Today.AddDays(2).AddHours(10), "Bok", 1)
        ' This booking is two days ahead at 10:00 and lasts 60 minutes. The one after it is nine
        ' days ahead, outside the seven dates the calendar shows. Only the first should appear,
        ' ending at 11:00.
        Ny("Timebok", "KID", Hansen, "WID", 111111, "Dato", Today.AddDays(2).AddHours(10), "Lengde", 60, "Tekst", "Krone", "TSkjemaID", Ordre, "Bok", 1)
        Ny("Timebok", "KID", Hansen, "WID", 111111, "Dato", Today.AddDays(9).AddHours(10), "Lengde", 60, "Tekst", "Neste uke", "TSkjemaID", Ordre, "Bok", 1)
        Dim Per As Integer = Ny("Worker", "ID", 222222, "Navn", "Per", "Aktiv", True, "TimebokFarge", "0,0,0,0")
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        Dim f As New frm_Timebok With {.MdiParent = Hoved}
        f.Show()
        Try
            Assert.Equal(7, f.Kal.Dates.Count)
            Dim Avtale = Assert.Single(f.Kal.Appointments)
            Assert.Equal(Today.AddDays(2).AddHours(11), Avtale.EndTime)
            Assert.Equal("Hansen Ola", Avtale.Text)
            ' The double-click must open exactly one order window inside the MDI parent. That
            ' window is tagged "Ordre" with the order's ID.
            Kall(f, "Kal_AppointmentDoubleClick", f.Kal, New Janus.Windows.Schedule.AppointmentEventArgs(Avtale))
            Dim Nota As frm_Nota = Assert.Single(Hoved.MdiChildren.OfType(Of frm_Nota))
            Assert.Equal("Ordre" & Ordre, Nota.Tag)
            ' A worker saved without a timebok colour (frm_Bruker stores "0,0,0,0") gets the list's white.
            f.cboBeh.SelectedIndex = Enumerable.Range(0, f.cboBeh.Items.Count).First(Function(i) Microsoft.VisualBasic.Compatibility.VB6.GetItemData(f.cboBeh, i) = Per)
            Assert.Equal(Color.White, f.cboBeh.BackColor)
        Finally
            ' Closing the MDI parent also closes the calendar and the order window opened inside
            ' it.
            Hoved.Close()
        End Try
    End Sub

    <Fact>
    Sub ProduktstatistikkSøkerOgEksportererEnArbeidsbok()
        ' The folder that StartetDatabase returns also holds the exported workbook.
        Dim Mappe As String = StartetDatabase()
        LukkVinduer()
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola")
        Dim Krone As Integer = Ny("Vare", "VareNr", "K100", "Tekst", "Krone")
        Dim Bro As Integer = Ny("Vare", "VareNr", "B200", "Tekst", "Bro")
        ' Today's two lines for the same product add up to 2 + (-1) = 1 item and 3000 + (-1500) =
        ' 1500. The line from a year ago falls outside the default dates, which leaves one product
        ' row.
        Ny("Journal", "KID", Hansen, "VareID", Krone, "Kode", oKodeVare, "Dato", Today, "Ant", 2, "Hon", 3000)
        Ny("Journal", "KID", Hansen, "VareID", Krone, "Kode", oKodeVare, "Dato", Today, "Ant", -1, "Hon", -1500)
        Ny("Journal", "KID", Hansen, "VareID", Bro, "Kode", oKodeVare, "Dato", Today.AddYears(-1), "Ant", 1, "Hon", 1000)
        Dim f As New frm_ProduktStatistikk
        f.Show()
        Try
            Kall(f, "cmdSearch_Click", f.cmdSearch, EventArgs.Empty)
            Assert.Equal(1, Poster(f.pGrid))
            Assert.Equal(1.0, CDbl(f.pGrid.GetRow(0).Cells("Antall").Value))
            Dim Fil As String = IO.Path.Combine(Mappe, "Produktstatistikk.xls")
            ' The user types the file's path in the save dialog and presses Save.
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 ' A breadth-first walk over the save dialog's
                                                 ' controls. Felt grows while i moves along it, so
                                                 ' every nested control ends up in the list. The
                                                 ' first combo box with DropDown style is the
                                                 ' file-name box.
                                                 Dim Felt As New List(Of Control)({d}), i As Integer
                                                 While i < Felt.Count
                                                     Felt.AddRange(Felt(i).Controls.Cast(Of Control)) : i += 1
                                                 End While
                                                 Felt.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Fil
                                                 d.AcceptButton.PerformClick()
                                             End Sub)
            Kall(f, "btnExport_Click", f.btnExport, EventArgs.Empty)
            Dim Bok As New Xml.XmlDocument
            Bok.Load(Fil)
            Dim Ns As New Xml.XmlNamespaceManager(Bok.NameTable)
            Ns.AddNamespace("ss", "urn:schemas-microsoft-com:office:spreadsheet")
            ' The worksheet holds a header row and one product row. In that product row, Data cell
            ' 1 is the product number and Data cell 4 is the sum, 1500.
            Dim Rader = Bok.SelectNodes("/ss:Workbook/ss:Worksheet[@ss:Name='Produktstatistikk']/ss:Table/ss:Row", Ns)
            Assert.Equal(2, Rader.Count)
            Assert.Equal("K100", Rader(1).SelectNodes("ss:Cell/ss:Data", Ns)(1).InnerText)
            Assert.Equal("1500", Rader(1).SelectNodes("ss:Cell/ss:Data", Ns)(4).InnerText)
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>The default customer range, by customer number, takes in every customer whatever order they were made in.</summary>
    <Fact>
    Sub ProduktstatistikkTarMedAlleKundeneIStandardutvalget()
        StartetDatabase()
        LukkVinduer()
        ' The customer with the higher number, 2000, is made first. The default customer range
        ' still takes in both customers, so the quantities 1 + 2 give 3.
        Dim Berg As Integer = Ny("Kontakt", "KundeNr", 2000, "Firma", "Berg Kari")
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola")
        Dim Krone As Integer = Ny("Vare", "VareNr", "K100", "Tekst", "Krone")
        Ny("Journal", "KID", Berg, "VareID", Krone, "Kode", oKodeVare, "Dato", Today, "Ant", 1, "Hon", 1500)
        Ny("Journal", "KID", Hansen, "VareID", Krone, "Kode", oKodeVare, "Dato", Today, "Ant", 2, "Hon", 3000)
        Dim f As New frm_ProduktStatistikk
        f.Show()
        Try
            Kall(f, "cmdSearch_Click", f.cmdSearch, EventArgs.Empty)
            Assert.Equal(1, Poster(f.pGrid))
            Assert.Equal(3.0, CDbl(f.pGrid.GetRow(0).Cells("Antall").Value))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>A 'from' product with the 'to' product left at all gives the products from that number on.</summary>
    <Fact>
    Sub ProduktstatistikkFraEtProduktTarProdukteneFraDetNummeret()
        StartetDatabase()
        LukkVinduer()
        Dim Hansen As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Hansen Ola")
        Dim Krone As Integer = Ny("Vare", "VareNr", "K100", "Tekst", "Krone")
        Dim Bro As Integer = Ny("Vare", "VareNr", "B200", "Tekst", "Bro")
        Ny("Journal", "KID", Hansen, "VareID", Krone, "Kode", oKodeVare, "Dato", Today, "Ant", 2, "Hon", 3000)
        Ny("Journal", "KID", Hansen, "VareID", Bro, "Kode", oKodeVare, "Dato", Today, "Ant", 1, "Hon", 1000)
        Dim f As New frm_ProduktStatistikk
        f.Show()
        Try
            ' The 'from' product is chosen by matching its row's ID to the K100 product. B200 then
            ' falls before the range, so only K100's row is left.
            f.cboVFra.SelectedIndex = Enumerable.Range(0, f.cboVFra.Items.Count).First(Function(i) BNum(CType(f.cboVFra.Items(i), DataRowView)("ID")) = Krone)
            Kall(f, "cmdSearch_Click", f.cmdSearch, EventArgs.Empty)
            Assert.Equal(1, Poster(f.pGrid))
            Assert.Equal("K100", f.pGrid.GetRow(0).Cells("VareNr").Value)
        Finally
            f.Close()
        End Try
    End Sub
End Class
