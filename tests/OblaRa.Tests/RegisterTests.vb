Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>
''' The start, the registers and planning, through their forms as the user runs them.
''' Login, the licence timer, Kunder, Timebok's week, Produktstatistikk, Skrivere and the report
''' forms have their tests in BrukerTests, MenyTests, JanusTests, KomponentTests and RapportTests.
''' </summary>
Public Class RegisterTests
    ''' <summary>
    ''' Raises a toolbar click as the user would: the form, the handler name, the toolbar as sender
    ''' and a ToolClickEventArgs built from the tool found by Nøkkel in Bar.Tools go to Kall.
    ''' Handler defaults to "TBar_ToolClick"; a form whose handler is spelt otherwise must pass its
    ''' own name.
    ''' </summary>
    Private Shared Sub Verktøy(ByVal f As Form, ByVal Bar As UltraToolbarsManager, ByVal Nøkkel As String, Optional ByVal Handler As String = "TBar_ToolClick")
        Kall(f, Handler, Bar, New ToolClickEventArgs(Bar.Tools(Nøkkel)))
    End Sub

    ''' <summary>
    ''' Counts the rows of a table. The name is pasted into the SQL text as it stands, so callers
    ''' pass fixed table names only, as all here do.
    ''' </summary>
    Private Shared Function Antall(ByVal Tabell As String) As Integer
        Return CInt(Verdi("Select Count(*) From " & Tabell))
    End Function

    ''' <summary>A licence file read in (here bytes that hold no licence) without a valid code.</summary>
    <Fact>
    Sub LisensvinduetViserAtIngenLisensErRegistrert()
        StartetDatabase()
        Dim rs As New ADODB.Recordset
        rs.Open("Select * From Ini", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' The recordset opens on the first Ini row, so the three bytes replace that row's licence
        ' data. The row must already exist for Update to have something to change.
        rs.Fields("Bin").Value = New Byte() {1, 2, 3}
        rs.Update()
        ' Set before the form is created so that the form starts with no licence status.
        LisensStatus = eLisensstatus.lsNone
        Dim f As New frm_Lisens
        f.Show()
        Assert.Equal("Lisens er ikke registrert!", f.lblLisensstatus.Text)
        f.Dispose()
    End Sub

    <Fact>
    Sub NyKundeFraHovedvinduetFårKundenummerPoststedOgRabatt()
        StartetDatabase()
        Dim f As frm_Main = Hovedvindu()
        ' An item with data value -1 is added and selected before the click, so the main window's
        ' group choice is filled in when the new customer is shown.
        f.cboKundeGrp.Items.Add("<Alle Grupper>", -1)
        f.cboKundeGrp.SelectedIndex = 0
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim k As frm_Kontakt = d
                                             k.txtFNavn.Text = "Kari"
                                             k.txtENavn.Text = "Berg"
                                             k.txtPost.Text = "0150"
                                             ' Typing the post code fills in the place, which must
                                             ' match the lookup for the same number.
                                             Assert.Equal(FinnPostSted("0150"), k.txtSted.Text)
                                             k.txtTom_1.Text = "5000"
                                             k.txtRab_1.Text = "10"
                                             Kall(k, "cmdOK_Click", k.cmdOK, EventArgs.Empty)
                                         End Sub)
        Kall(f, "cmdNyTannlege_Click", f.cmdNyTannlege, EventArgs.Empty)
        ' The grid's Firma column shows the surname before the first name, "Berg Kari", though no
        ' company name was typed.
        Assert.Equal("Berg Kari", f.kGrid.GetRow(0).Cells("Firma").Value)
        ' The first customer in an empty Kontakt table gets customer number 1000.
        Assert.Equal(1000, CInt(Verdi("Select KundeNr From Kontakt")))
        Assert.Equal("0150", Verdi("Select Post From Kontakt"))
        Assert.Equal(10.0, CDbl(Verdi("Select Rabatt1 From Kontakt Where RabMax1=5000")))
        bUpdateTannlegeGridMain = False ' the flag OK raised for the main window, refreshed above
        f.Dispose()
    End Sub

    ''' <summary>Lagre and Lagre/Ny (buttons the designer hides) refuse a card without a company name.</summary>
    <Fact>
    Sub KundekortetLagrerIkkeUtenFirmanavnOgLagreNyStarterNyttKort()
        StartetDatabase()
        ' ID 0 opens the card for a new customer. The same convention is used for the other cards
        ' below.
        Dim k As New frm_Kontakt With {.ID = 0}
        k.Show()
        k.txtFNavn.Text = "Ola"
        k.txtENavn.Text = "Dahl"
        ' OK answers the message shown when Firma is empty, and nothing is saved.
        SvarNesteDialog(DialogResult.OK)
        Kall(k, "cmdSave_Click", k.cmdSave, EventArgs.Empty)
        Assert.Equal(0, Antall("Kontakt"))
        k.txtFirma.Text = "Dahl Ola"
        ' Lagre/Ny saves the card, then resets it. ID goes back to 0 and Firma is cleared, as the
        ' next two asserts check.
        Kall(k, "cmdSaveNew_Click", k.cmdSaveNew, EventArgs.Empty)
        Assert.Equal("Dahl Ola", Verdi("Select Firma From Kontakt"))
        Assert.Equal(0, k.ID)
        Assert.Equal("", k.txtFirma.Text)
        k.txtFirma.Text = "Lie Per"
        k.txtFNavn.Text = "Per"
        k.txtENavn.Text = "Lie"
        Kall(k, "cmdSave_Click", k.cmdSave, EventArgs.Empty)
        ' Because ID was reset to 0, this save adds a second customer instead of overwriting "Dahl
        ' Ola".
        Assert.Equal(2, Antall("Kontakt"))
        k.Dispose()
    End Sub

    <Fact>
    Sub KundekortetsNøkkeltallOgRabattgrenser()
        StartetDatabase()
        ' Ny returns the new row's ID, which is used here as the customer key.
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Berg Kari", "Post", "0150", "RabMax1", 5000, "Rabatt1", 10)
        ' This year's invoice (4000) and last year's (700) fill the first and second Fakturert
        ' boxes.
        Ny("Faktura", "KID", KID, "Dato", New Date(Today.Year, 1, 15), "Hon", 4000)
        Ny("Faktura", "KID", KID, "Dato", New Date(Today.Year - 1, 6, 1), "Hon", 700)
        ' A bank payment of -1500 this year leaves 4000 - 1500 = 2500 outstanding, shown in
        ' txtUte_1.
        Ny("Journal", "KID", KID, "Kode", oKodeBank, "Dato", New Date(Today.Year, 2, 1), "Hon", -1500)
        Dim k As New frm_Kontakt With {.ID = KID}
        k.Show()
        ' "Standard" formats with thousands separators and two decimals in the current culture, so
        ' the expected text is built the same way.
        Assert.Equal(Format(4000, "Standard"), k.txtFakturert_1.Text)
        Assert.Equal(Format(700, "Standard"), k.txtFakturert_2.Text)
        Assert.Equal(Format(2500, "Standard"), k.txtUte_1.Text)
        ' A step's lower limit under the upper limit of the step before is refused.
        k.txtFom_2.Text = "100"
        Dim Spurt As Boolean
        ' Spurt only records that a dialog was shown.
        SvarNesteDialog(DialogResult.OK, Sub(d) Spurt = True)
        Kall(k, "txtFom_2_Leave", k.txtFom_2, EventArgs.Empty)
        Assert.True(Spurt)
        k.Dispose()
    End Sub

    <Fact>
    Sub MaterialKreverGruppeFårBatchOgSlettes()
        StartetDatabase()
        Ny("MatrGruppe", "Tekst", "Keramikk")
        Dim m As New frm_MatTann2 With {.ID = 0}
        m.Show()
        m.txtKode.Text = "501"
        m.txtTekst.Text = "Zirkonia blank"
        m.txtPris1.Text = "250,50"
        ' With no group chosen, OK gets a message and no VareMatr row is written.
        SvarNesteDialog(DialogResult.OK)
        Kall(m, "cmdOK_Click", m.cmdOK, EventArgs.Empty)
        Assert.Equal(0, Antall("VareMatr"))
        ' Once a group is selected, the second OK saves the material.
        m.cboGruppe.SelectedIndex = 1
        Kall(m, "cmdOK_Click", m.cmdOK, EventArgs.Empty)
        Dim Matr As Integer = CInt(Verdi("Select ID From VareMatr Where Pris1=250.5"))
        ' Batches belong to a saved material (Endre).
        Dim e As New frm_MatTann2 With {.ID = Matr}
        e.Show()
        Assert.Equal("Zirkonia blank", e.txtTekst.Text)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim b As frm_MatTann4 = d
                                             b.txtTekst.Text = "B-001"
                                             b.optAapen.Checked = True
                                             Kall(b, "cmdOK_Click", b.cmdOK, EventArgs.Empty)
                                         End Sub)
        Kall(e, "cmdNewB_Click", e.cmdNewB, EventArgs.Empty)
        Assert.Equal(Matr, CInt(Verdi("Select MatrTypeID From VareMatrBatch Where BatchTekst='B-001' And Status=2")))
        Assert.Equal(1, e.GridB.RowCount)
        e.Dispose()
        Dim t As New frm_MatTann
        t.Show()
        ' The row is set and the click handler run before Slett, so the handler sees the material.
        ' Yes confirms the deletion.
        t.mGrid.Row = 0
        Kall(t, "mGrid_Click", t.mGrid, EventArgs.Empty)
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(t, t.TBar, "Slett")
        Assert.Equal(0, Antall("VareMatr"))
        t.Dispose()
    End Sub

    <Fact>
    Sub MaterialgruppeSomMaterialerBrukerSlettesIkke()
        StartetDatabase()
        Dim f As New frm_MatGrupper
        f.Show()
        ' The Ny dialog types the group name and calls its own OK handler, with the dialog itself
        ' as sender.
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_MatGrupperEndre).txtGruppenavn.Text = "Keramikk"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Verktøy(f, f.TBar, "Ny")
        Dim Gruppe As Integer = CInt(Verdi("Select ID From MatrGruppe Where Tekst='Keramikk'"))
        ' A material that points at the new group blocks its deletion.
        Ny("VareMatr", "GruppeID", Gruppe, "Tekst", "Zirkonia blank")
        f.Grid.Row = 0
        Kall(f, "Grid_Click", f.Grid, EventArgs.Empty)
        SvarNesteDialog(DialogResult.OK)
        Verktøy(f, f.TBar, "Slett")
        Assert.Equal(1, Antall("MatrGruppe"))
        ' Once the material is gone, the same Slett asks for confirmation, and Yes removes the
        ' group.
        LabCon.Execute("Delete From VareMatr")
        SvarNesteDialog(DialogResult.Yes)
        Verktøy(f, f.TBar, "Slett")
        Assert.Equal(0, Antall("MatrGruppe"))
        f.Dispose()
    End Sub

    ''' <summary>Also the priority swap, whose SQL runs a number into its WHERE ("Prioritet=1Where").</summary>
    <Fact>
    Sub ProduktFårMaterialPrisOgProsedyrerIValgtRekkefølge()
        StartetDatabase()
        ' The inner Ny creates the group and hands its ID straight to the material.
        Ny("VareMatr", "GruppeID", Ny("MatrGruppe", "Tekst", "Keramikk"), "Tekst", "Zirkonia blank", "Pris1", 250.5, "Pris2", 300, "Pris3", 0)
        Ny("Prosedyrer", "Prosedyrenr", "10", "Prosedyre", "Fresing")
        Ny("Prosedyrer", "Prosedyrenr", "20", "Prosedyre", "Brenning")
        Dim p As New frm_Produkt With {.ID = 0}
        p.Show()
        p.txtVareNr.Text = "P100"
        p.txtTekst.Text = "Zirkoniakrone"
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim m As frm_ProduktMaterial = d
                                             ' The picker's row and click are set before Velg, so
                                             ' Velg adds that material to the product.
                                             m.Grid.Row = 1
                                             Kall(m, "Grid_ClickEvent", m.Grid, EventArgs.Empty)
                                             Kall(m, "cmdSelect_Click", m.cmdSelect, EventArgs.Empty)
                                         End Sub)
        Kall(p, "btnMAdd_Click", p.btnMAdd, EventArgs.Empty)
        ' Each callback runs during the btnPAdd click of its own pass, so it always sees that
        ' pass's Rad. Rows 1 and 2 add the two procedures in grid order.
        For Each Rad As Integer In {1, 2}
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 Dim v As frm_ProduktProsedyre = d
                                                 v.Grid.Row = Rad
                                                 Kall(v, "Grid_ClickEvent", v.Grid, EventArgs.Empty)
                                                 Kall(v, "cmdSelect_Click", v.cmdSelect, EventArgs.Empty)
                                             End Sub)
            Kall(p, "btnPAdd_Click", p.btnPAdd, EventArgs.Empty)
        Next
        ' Moving pGrid row 1 up swaps the two priorities. Brenning ends first and Fresing second.
        p.pGrid.Row = 1
        Kall(p, "btnPUp_Click", p.btnPUp, EventArgs.Empty)
        Assert.Equal("Brenning", Verdi("Select Prosedyre From lnkVarePros Where Prioritet=1"))
        Assert.Equal("Fresing", Verdi("Select Prosedyre From lnkVarePros Where Prioritet=2"))
        ' Unchecking the product-price box takes Pris1 from the chosen material, 250.5.
        p.chkProduktPris.Checked = False
        Assert.Equal(Format(250.5, "Standard"), p.txtPris1.Text)
        ' Yes answers the question OK asks before the product is saved.
        SvarNesteDialog(DialogResult.Yes)
        Kall(p, "btnOK_Click", p.btnOK, EventArgs.Empty)
        Assert.Equal(250.5, CDbl(Verdi("Select Pris1 From Vare Where VareNr='P100' And Tekst='Zirkoniakrone'")))
        ' The same number on a new product is refused; Avbryt takes the new product away.
        Dim q As New frm_Produkt With {.ID = 0}
        q.Show()
        q.txtVareNr.Text = "P100"
        SvarNesteDialog(DialogResult.OK)
        Kall(q, "btnOK_Click", q.btnOK, EventArgs.Empty)
        ' The count of two shows that the new card's row is already in Vare although its save was
        ' refused.
        Assert.Equal(2, Antall("Vare"))
        ' Avbryt deletes that row, leaving only P100.
        Kall(q, "btnCancel_Click", q.btnCancel, EventArgs.Empty)
        Assert.Equal(1, Antall("Vare"))
    End Sub

    <Fact>
    Sub AvvikstyperLeggesTilOgEndres()
        StartetDatabase()
        Dim f As New frm_AvviksTyper
        f.Show()
        ' Endre with no type chosen only shows a message, which OK closes.
        SvarNesteDialog(DialogResult.OK)
        Verktøy(f, f.TBar, "Endre")
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_AvviksTyper2).txtTekst.Text = "Feil farge"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Verktøy(f, f.TBar, "Ny")
        Assert.Equal(1, f.Grid.RowCount)
        ' Selecting row 1 and running the click makes Endre open the saved type with its text, as
        ' the callback asserts.
        f.Grid.Row = 1
        Kall(f, "Grid_ClickEvent", f.Grid, EventArgs.Empty)
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Assert.Equal("Feil farge", CType(d, frm_AvviksTyper2).txtTekst.Text)
                                             CType(d, frm_AvviksTyper2).txtNotater.Text = "Fargen stemmer ikke"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Verktøy(f, f.TBar, "Endre")
        ' Still one row: Endre updated the type rather than adding one.
        Assert.Equal(1, Antall("AvvikType"))
        Assert.Equal("Fargen stemmer ikke", Verdi("Select Notater From AvvikType"))
        f.Dispose()
    End Sub

    <Fact>
    Sub AvviksbeskrivelserLeggesTilOgEndres()
        StartetDatabase()
        Dim f As New frm_AvviksBesk
        f.Show()
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_AvviksBesk2).txtTekst.Text = "Pore i porselen"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Verktøy(f, f.TBar, "Ny")
        Assert.Equal(1, f.Grid.RowCount)
        ' Only the row is set here. The double-click opens that description without a separate
        ' click handler.
        f.Grid.Row = 1
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             CType(d, frm_AvviksBesk2).txtNotater.Text = "Slipes"
                                             Kall(d, "cmdOK_Click", d, EventArgs.Empty)
                                         End Sub)
        Kall(f, "Grid_DblClick", f.Grid, EventArgs.Empty)
        Assert.Equal(1, Antall("AvvikBesk"))
        Assert.Equal("Slipes", Verdi("Select Notater From AvvikBesk Where Tekst='Pore i porselen'"))
        f.Dispose()
    End Sub

    <Fact>
    Sub FirmakortetLagrerEndringerOgLogoenSlettes()
        StartetDatabase()
        Dim Bilde As New IO.MemoryStream
        Using b As New Bitmap(40, 20)
            b.Save(Bilde, Imaging.ImageFormat.Png)
        End Using
        Dim rs As New ADODB.Recordset
        rs.Open("Select * From Company", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.Fields("Logo").Value = Bilde.ToArray()
        rs.Update()
        Dim f As New frm_Firma
        f.Show()
        Assert.Equal(40, f.imgLogo.Image.Width)
        f.txtTlf1.Text = "22110000"
        ' After OK, the VAT rate is also in Firm.MvaSats in memory, not only in the Company row.
        f.txtMva.Text = "15"
        ' Yes answers the confirmation OK asks for.
        SvarNesteDialog(DialogResult.Yes)
        Kall(f, "cmdOK_Click", f.cmdOK, EventArgs.Empty)
        Assert.Equal("22110000", Verdi("Select Telefon1 From Company"))
        Assert.Equal(15, Firm.MvaSats)
        ' A fresh form reads the saved logo before it is deleted.
        Dim g As New frm_Firma
        g.Show()
        SvarNesteDialog(DialogResult.Yes)
        ' Deleting clears both the stored logo (DBNull) and the picture on the form.
        Kall(g, "cmdDelete_Click", g.cmdDelete, EventArgs.Empty)
        Assert.IsType(Of DBNull)(Verdi("Select Logo From Company"))
        Assert.Null(g.imgLogo.Image)
        g.Dispose()
    End Sub

    ''' <summary>Also that a refused save leaves no half-made user behind.</summary>
    <Fact>
    Sub NyBrukerKreverLikePassordOgBrukerPåOrdreSlettesIkke()
        StartetDatabase()
        Dim b As New frm_Bruker With {.ID = 0}
        b.Show()
        b.txtFNavn.Text = "Per"
        b.txtENavn.Text = "Hansen"
        b.txtPassord.Text = "abc"
        b.txtGjentaPassord.Text = "abd"
        SvarNesteDialog(DialogResult.OK)
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        Assert.Equal(1, Antall("Worker"))
        b.txtGjentaPassord.Text = "abc"
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        Assert.Equal(2, Antall("Worker"))
        ' The user's name is stored as first name, space, last name.
        Dim Per As Integer = CInt(Verdi("Select ID From Worker Where Navn='Per Hansen'"))
        ' A TSkjema row with WID = Per ties the user to an order.
        Ny("TSkjema", "KID", 1, "WID", Per)
        Dim f As New frm_Brukere
        f.Show()
        f.bGrid.Row = 1
        Kall(f, "bGrid_Click", f.bGrid, EventArgs.Empty)
        ' OK answers the refusal. Both users remain because Per is on an order.
        SvarNesteDialog(DialogResult.OK)
        Verktøy(f, f.TBar, "Slett bruker")
        Assert.Equal(2, Antall("Worker"))
        f.Dispose()
    End Sub

    <Fact>
    Sub StandardregistreHenterPostnumreneFraOptions()
        StartetDatabase()
        ' The count is taken before the table is emptied, so the button must restore the same
        ' number of post codes.
        Dim Før As Integer = Antall("PostNr")
        LabCon.Execute("Delete From PostNr")
        Dim f As New frmStandardInst
        f.Show()
        SvarNesteDialog(DialogResult.OK)
        Kall(f, "btnPostnr_Click", f.btnPostnr, EventArgs.Empty)
        Assert.Equal(Før, Antall("PostNr"))
        Assert.Equal("OSLO", FinnPostSted("0150"))
        f.Dispose()
    End Sub

    <Fact>
    Sub BatchoversiktenViserBatcherEtterStatusSøkerOgÅpnerBatchen()
        StartetDatabase()
        Dim Matr As Integer = Ny("VareMatr", "Tekst", "Zirkonia blank")
        ' B-001 has status 1 and belongs in the stock grid; B-002 has status 2 and belongs in the
        ' opened grid.
        Dim Lager As Integer = Ny("VareMatrBatch", "MatrTypeID", Matr, "BatchTekst", "B-001", "Status", 1, "LagerDato", Today, "FargeKode", 0, "ArbStasjonID", 0)
        Ny("VareMatrBatch", "MatrTypeID", Matr, "BatchTekst", "B-002", "Status", 2, "AapnetDato", Today, "FargeKode", 0, "ArbStasjonID", 0)
        Dim O As Integer = Ny("TSkjema", "KID", Ny("Kontakt", "KundeNr", 1000, "Firma", "Berg Kari"), "JobbNr", 7, "PasNavn", "Ola Pasient")
        ' Only B-001 is used on order O, through JournalMatr.
        Ny("JournalMatr", "TSkjemaID", O, "BatchID", Lager)
        Dim f As New frm_BatchOversikt
        f.Show()
        Assert.Equal(1, f.LagerGrid.RowCount)
        Assert.Equal(1, f.AapenGrid.RowCount)
        ' Lower-case "b-00" matches both batch texts. The search still yields one row, the order
        ' that used B-001, with its patient name.
        f.txtBatch.Text = "b-00"
        Kall(f, "cmdSearch_Click", f.cmdSearch, EventArgs.Empty)
        Assert.Equal(1, f.SokGrid.RowCount)
        Assert.Equal("Ola Pasient", f.SokGrid.GetRow(0).Cells("PasNavn").Value)
        f.LagerGrid.Row = 0
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim b As frm_MatTann4 = d
                                             Assert.Equal("B-001", b.txtTekst.Text)
                                             b.optAapen.Checked = True
                                             Kall(b, "cmdOK_Click", b.cmdOK, EventArgs.Empty)
                                         End Sub)
        ' The double-click opens B-001, and marking it opened moves it from the stock grid to the
        ' opened grid: 0 and 2 rows.
        Kall(f, "LagerGrid_DoubleClick", f.LagerGrid, EventArgs.Empty)
        Assert.Equal(0, f.LagerGrid.RowCount)
        Assert.Equal(2, f.AapenGrid.RowCount)
        f.Dispose()
    End Sub

    ''' <summary>A material's opened batch is found even when it has no batch text.</summary>
    <Fact>
    Sub ÅpenBatchUtenBatchtekstFinnes()
        StartetDatabase()
        Dim Matr As Integer = Ny("VareMatr", "Tekst", "Zirkonia blank")
        ' The opened batch has no BatchTekst at all.
        Dim Batch As Integer = Ny("VareMatrBatch", "MatrTypeID", Matr, "Status", 2, "AapnetDato", Today, "FargeKode", 0, "ArbStasjonID", 0)
        ' GetOpenBatchID returns a Long, so the Integer ID is widened to make Assert.Equal compare
        ' equal types.
        Assert.Equal(CLng(Batch), GetOpenBatchID(Matr))
    End Sub

    <Fact>
    Sub TimebokenFiltrererPåAnsattOgBlarEnUkeFrem()
        StartetDatabase()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Berg Kari")
        ' A second active worker, 222222, so the worker filter has something to hide.
        Ny("Worker", "ID", 222222, "Nr", "02", "Navn", "Per Hansen", "Aktiv", True)
        Ny("Timebok", "KID", KID, "WID", 111111, "Dato", Today.AddHours(10), "Lengde", 60, "Tekst", "Krone", "Bok", 1)
        Ny("Timebok", "KID", KID, "WID", 222222, "Dato", Today.AddDays(1).AddHours(13), "Lengde", 60, "Tekst", "Bro", "Bok", 2)
        ' Eight days ahead puts this appointment in the following week.
        Ny("Timebok", "KID", KID, "WID", 111111, "Dato", Today.AddDays(8).AddHours(9), "Lengde", 60, "Tekst", "Neste uke", "Bok", 1)
        ' The diary is shown as an MDI child of a throwaway container. The container is disposed
        ' in Finally, even when an assert fails.
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        Dim f As New frm_Timebok With {.MdiParent = Hoved}
        f.Show()
        Try
            ' A function rather than a value, so each call reads the calendar's current
            ' appointments. They are sorted to make the comparison independent of order.
            Dim Tekster = Function() f.Kal.Appointments.Select(Function(a) a.Description).OrderBy(Function(s) s).ToArray()
            ' At first only worker 111111's appointment this week, "Krone", is shown.
            Assert.Equal({"Krone"}, Tekster())
            ' Index 0 shows both workers, so "Bro" appears too.
            f.cboBeh.SelectedIndex = 0
            Assert.Equal({"Bro", "Krone"}, Tekster())
            ' This form's handler is spelt "Tbar_ToolClick", so the name is passed explicitly.
            Verktøy(f, f.Tbar, "Frem", "Tbar_ToolClick")
            ' The view began on today, and Frem moves its first date seven days on, which brings
            ' in only "Neste uke".
            Assert.Equal(Today.AddDays(7), f.Kal.Dates.First())
            Assert.Equal({"Neste uke"}, Tekster())
        Finally
            Hoved.Dispose()
        End Try
    End Sub
End Class
