Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>
''' The program's own classes and helpers: users and their passwords (cls_Worker, oEncrypt,
''' frm_Bruker, frm_Login, frm_Passord), the finish date (FERDIG_*, cls_Skjema.OppTimebok), the order
''' number in preview titles, the order status and the total fee.
''' </summary>
Public Class BrukerTests
    ''' <summary>The MD5 of "hemmelig", as Worker.Passord holds it.</summary>
    Private Const Hemmelig As String = "fb1d58de99be0ab633626f4e68f7129d"

    ''' <summary>
    ''' Returns the position of the combo item whose Value equals Verdi, so a test can choose a user
    ''' by ID and not by its place in the list. First throws when no item has that value, and this
    ''' fails the test.
    ''' </summary>
    Private Shared Function Indeks(ByVal Items As Janus.Windows.EditControls.UIComboBoxItemCollection, ByVal Verdi As Long) As Integer
        Return Enumerable.Range(0, Items.Count).First(Function(i) CLng(Items(i).Value) = Verdi)
    End Function

    ''' <summary>
    ''' A new user saved in frm_Bruker is stored with Nr "02" and with the MD5 of the typed
    ''' password. The login then refuses a wrong password and accepts the right one.
    ''' </summary>
    <Fact>
    Sub NyBrukerLagresOgLoggerInnBareMedSittPassord()
        StartetDatabase()
        ' ID 0 opens frm_Bruker for a new user, not for editing an existing one.
        Dim b As New frm_Bruker With {.ID = 0}
        b.Show()
        b.txtFNavn.Text = "Kari"
        b.txtENavn.Text = "Nordmann"
        b.txtPassord.Text = "hemmelig"
        b.txtGjentaPassord.Text = "hemmelig"
        ' Kall gets the form's OK handler by name, with the sender and EventArgs that the button
        ' would give.
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        ' The user is found under the full name, so the form stores FNavn and ENavn joined by a
        ' space in Navn.
        Dim Kari As Integer = Verdi("Select ID From Worker Where Navn='Kari Nordmann'")
        Assert.Equal("02", Verdi("Select Nr From Worker Where ID=" & Kari))
        Assert.Equal(Hemmelig, Verdi("Select Passord From Worker Where ID=" & Kari))

        Dim l As New frm_Login
        l.Show()
        Try
            l.cboUserName.SelectedIndex = Indeks(l.cboUserName.Items, Kari)
            l.txtPassword.Text = "feil"
            ' The answer is queued here because the wrong password brings up a message.
            SvarNesteDialog(DialogResult.OK)
            Kall(l, "btnOK_Click", l.btnOK, EventArgs.Empty)
            ' The refused login leaves Wkr on 111111, the user who was current before it.
            Assert.Equal(111111, Wkr.ID)
            l.txtPassword.Text = "hemmelig"
            Kall(l, "btnOK_Click", l.btnOK, EventArgs.Empty)
            Assert.Equal(Kari, Wkr.ID)
            Assert.Equal("Kari Nordmann", Wkr.Navn)
        Finally
            ' Dispose runs in Finally so the login form is closed even when an assertion fails.
            l.Dispose()
        End Try
    End Sub

    ''' <summary>Editing a user without a new password keeps the stored password.</summary>
    <Fact>
    Sub EndretBrukerBeholderPassordet()
        StartetDatabase()
        ' Ny takes a table and then column/value pairs, and it returns the new ID. Passord is
        ' stored already hashed, as frm_Bruker would store it.
        Dim Kari As Integer = Ny("Worker", "ID", 222222, "Nr", "2", "FNavn", "Kari", "ENavn", "Nordmann", "Navn", "Kari Nordmann", "Passord", Hemmelig, "Access", 1, "Aktiv", True, "Grafikk", True)
        Dim b As New frm_Bruker With {.ID = Kari}
        b.Show()
        ' Only the old password is typed, and both new-password boxes stay empty, so the save
        ' changes Stilling and keeps the hash.
        b.txtGmlPassord.Text = "hemmelig"
        b.txtStilling.Text = "Tekniker"
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        Assert.Equal("Tekniker", Verdi("Select Stilling From Worker Where ID=" & Kari))
        Assert.Equal(Hemmelig, Verdi("Select Passord From Worker Where ID=" & Kari))
    End Sub

    ''' <summary>A new user whose save was refused for a wrong old password is stored once when saved again.</summary>
    <Fact>
    Sub NyBrukerLagresÉnGangEtterAvvistLagring()
        StartetDatabase()
        Dim b As New frm_Bruker With {.ID = 0}
        b.Show()
        b.txtFNavn.Text = "Kari"
        b.txtENavn.Text = "Nordmann"
        b.txtPassord.Text = "hemmelig"
        b.txtGjentaPassord.Text = "hemmelig"
        ' The wrong old password makes the first save refuse, and the queued OK answers its
        ' message.
        b.txtGmlPassord.Text = "feil"
        SvarNesteDialog(DialogResult.OK)
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        b.txtGmlPassord.Text = ""
        ' This second save runs with the old-password box cleared. Exactly one row is expected, so
        ' the refused save must not leave a row behind.
        Kall(b, "btnOK_Click", b.btnOK, EventArgs.Empty)
        Assert.Equal(1, CInt(Verdi("Select Count(*) From Worker Where FNavn='Kari'")))
    End Sub

    ''' <summary>OK in the login with no active users leaves the user as it was.</summary>
    <Fact>
    Sub InnloggingUtenBrukereIListenGirIkkeFeil()
        StartetDatabase()
        ' With every worker inactive, the combo has no users to select. OK must then raise no
        ' exception and must leave Wkr unchanged.
        LabCon.Execute("Update Worker Set Aktiv=0")
        Dim l As New frm_Login
        l.Show()
        Try
            Kall(l, "btnOK_Click", l.btnOK, EventArgs.Empty)
            Assert.Equal(111111, Wkr.ID)
        Finally
            l.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Choosing another user in the main window's combo asks for that user's password through
    ''' frm_Passord. Cancel returns the combo to the current user, and the right password switches
    ''' Wkr to Kari.
    ''' </summary>
    <Fact>
    Sub BrukervalgetPåHovedvinduetByttesBareEtterBrukerensPassord()
        StartetDatabase()
        Dim Kari As Integer = Ny("Worker", "ID", 222222, "Nr", "2", "Navn", "Kari", "Passord", Hemmelig, "Access", 1, "Aktiv", True)
        ' Disposed at the end: its Timer1 would otherwise tick on into later tests.
        Using f As New frm_Main
            ' Set_Users is run first so cboBrukere holds the users, Kari among them.
            Kall(f, "Set_Users")
            ' Avbryt in frm_Passord puts the combo back on the current user.
            SvarNesteDialog(DialogResult.Cancel)
            ' Setting SelectedIndex brings up frm_Passord, which the queued Cancel answers.
            f.cboBrukere.SelectedIndex = Indeks(f.cboBrukere.Items, Kari)
            Assert.Equal(111111, Wkr.ID)
            ' After Cancel, both Wkr and the combo's selected item are back on 111111.
            Assert.Equal(111111, CInt(f.cboBrukere.Items(f.cboBrukere.SelectedIndex).Value))
            ' The callback gets the dialog itself. It checks that the prompt names Kari, types the
            ' password and presses OK, as a user would.
            SvarNesteDialog(DialogResult.OK, Sub(d)
                                                 Dim p As frm_Passord = d
                                                 Assert.Equal("Passord for Kari:", p.lblBruker.Text)
                                                 p.txtPassword.Text = "hemmelig"
                                                 Kall(p, "cmdOK_Click", p.cmdOK, EventArgs.Empty)
                                             End Sub)
            f.cboBrukere.SelectedIndex = Indeks(f.cboBrukere.Items, Kari)
            Assert.Equal(Kari, Wkr.ID)
            Assert.Equal("Kari", Wkr.Navn)
        End Using
    End Sub

    ''' <summary>
    ''' frm_Passord's check: a set password takes only its own MD5, never a blank entry; a blank
    ''' password takes only a blank entry. Wkr.tmpID is left above 0 only when the check passes.
    ''' </summary>
    <Fact>
    Sub PassordsjekkenSlipperBareRettPassordGjennom()
        StartetDatabase()
        Dim Kari As Integer = Ny("Worker", "ID", 222222, "Nr", "2", "Navn", "Kari", "Passord", Hemmelig, "Access", 1, "Aktiv", True)
        For Each Tilfelle In {New With {.ID = Kari, .Passord = "hemmelig", .Godtatt = True},
                              New With {.ID = Kari, .Passord = "feil", .Godtatt = False},
                              New With {.ID = Kari, .Passord = "", .Godtatt = False},
                              New With {.ID = 111111, .Passord = "", .Godtatt = True}}
            ' Wkr.tmpID names the user the dialog checks against. The last case uses 111111, whose
            ' password is expected to be blank.
            Wkr.tmpID = Tilfelle.ID
            Dim p As New frm_Passord
            p.Show()
            p.txtPassword.Text = Tilfelle.Passord
            ' Only refused entries bring up a message, so an answer is queued only for them.
            If Not Tilfelle.Godtatt Then SvarNesteDialog(DialogResult.OK)
            Kall(p, "cmdOK_Click", p.cmdOK, EventArgs.Empty)
            ' An accepted entry keeps tmpID at the case's ID, and a refused one sets it to 0. For
            ' example, Kari with "feil" expects 0, and Kari with "hemmelig" expects her ID.
            Assert.Equal(If(Tilfelle.Godtatt, Tilfelle.ID, 0), CInt(Wkr.tmpID))
        Next
    End Sub

    ''' <summary>A user who gives the right old password and the new one twice gets the new password.</summary>
    <Fact>
    Sub PassordByttesEtterRettGammeltPassord()
        StartetDatabase()
        Dim Kari As Integer = Ny("Worker", "ID", 222222, "Nr", "2", "Navn", "Kari", "Passord", Hemmelig, "Access", 1, "Aktiv", True)
        ' SettBruker makes Kari the current user, so frm_Password changes her password.
        Wkr.SettBruker(Kari)
        Dim p As New frm_Password
        p.Show()
        ' txtPW is a control array: index 0 holds the old password, and indexes 1 and 2 hold the
        ' new one twice.
        p.txtPW(0).Text = "hemmelig"
        p.txtPW(1).Text = "nytt"
        p.txtPW(2).Text = "nytt"
        SvarNesteDialog(DialogResult.OK)
        Kall(p, "cmdOK_Click", p.cmdOK, EventArgs.Empty)
        ' The result is compared with oEncrypt.EncryptMD5 so the test follows the program's own
        ' hash.
        Assert.Equal(oEncrypt.EncryptMD5("nytt"), Verdi("Select Passord From Worker Where ID=" & Kari))
    End Sub

    ''' <summary>
    ''' The finish date and time book chosen in frm_VelgFerdig from a new order are written both to
    ''' the order in TSkjema and to its Timebok row.
    ''' </summary>
    <Fact>
    Sub FerdigdatoOgTimebokValgtINyOrdreLanderPåOrdrenOgITimeboken()
        StartetDatabase()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Per")
        Dim Dag As Date = Today.AddDays(1)
        Dim n As New frm_NyNota With {.KundeID = KID, .ID = 0}
        n.Show()
        n.txtArbBesk.Text = "Krone 11"
        SvarNesteDialog(DialogResult.OK, Sub(d)
                                             Dim v As frm_VelgFerdig = d
                                             v.cboDato.Value = Dag
                                             ' Here, index 1 in cboTimebok ends up as Bok 2 in
                                             ' both tables.
                                             v.cboTimebok.SelectedIndex = 1
                                             ' The calendar's selection starts at 10:00 on Dag,
                                             ' and Kal_Click takes it as the chosen time. Ferdig
                                             ' is then expected as that day at 10:00.
                                             v.Kal.SelectedDays.Start = Dag.AddHours(10)
                                             Kall(v, "Kal_Click", v.Kal, EventArgs.Empty)
                                             Kall(v, "cmdOK_Click", v.cmdOK, EventArgs.Empty)
                                         End Sub)
        ' The button on txtFerdig opens frm_VelgFerdig, and the queued callback fills it and
        ' confirms.
        Kall(n, "txtFerdig_ButtonClick", n.txtFerdig, EventArgs.Empty)
        Kall(n, "cmdOK_Click", n.cmdOK, EventArgs.Empty)
        Assert.True(Ordre.ID > 0)
        Assert.Equal(Dag.AddHours(10), CDate(Verdi("Select Ferdig From TSkjema Where ID=" & Ordre.ID)))
        Assert.Equal(2, CInt(Verdi("Select Bok From TSkjema Where ID=" & Ordre.ID)))
        Assert.Equal(Dag.AddHours(10), CDate(Verdi("Select Dato From Timebok Where TSkjemaID=" & Ordre.ID)))
        Assert.Equal(2, CInt(Verdi("Select Bok From Timebok Where TSkjemaID=" & Ordre.ID)))
    End Sub

    ''' <summary>
    ''' Preview and Arbeidskort on an order's toolbar each open a PreviewForm whose title carries
    ''' the order's JobbNr, 4711.
    ''' </summary>
    <Fact>
    Sub ForhåndsvisningOgArbeidskortHarOrdrenummeretITittelen()
        StartetDatabase()
        ' Forms left open by earlier tests are closed first. They are copied to a list because
        ' closing a form changes OpenForms.
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        ' A plain MDI container serves as the main window so the previews can be found among its
        ' MdiChildren.
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        Try
            LisensStatus = eLisensstatus.lsOK
            Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Per")
            Dim ID As Integer = Ny("TSkjema", "KID", KID, "WID", 111111, "JobbNr", 4711, "StatusID", CInt(Ordrestatus.nInnmeldt), "Innmeldt", Today)
            ' Tag and ID both point the form at the order made above.
            Dim f As New frm_Nota With {.MdiParent = Hoved, .Tag = "Ordre" & ID, .ID = ID}
            f.Show()
            For Each Valg In {New With {.Nøkkel = "Preview", .Tittel = "Utskrift ordre nr:4711"},
                              New With {.Nøkkel = "Arbeidskort", .Tittel = "Arbeidskort ordre: 4711"}}
                ' The event args carry the tool looked up by its key, as a real click would pass
                ' it.
                Kall(f, "TBar_ToolClick", f.TBar, New ToolClickEventArgs(f.TBar.Tools(Valg.Nøkkel)))
                ' Contains searches all child titles, since the order form itself is also a child.
                Assert.Contains(Valg.Tittel, Hoved.MdiChildren.OfType(Of PreviewForm).Select(Function(p) p.Text))
            Next
        Finally
            ' Closing the MDI parent also closes its children, the previews included.
            Hoved.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reversing a credit note (Fakt.RevKreditnota) sets the credited order back through
    ''' SettNotaStatus: paid (10) when its invoice has nothing left, invoiced (6) otherwise.
    ''' </summary>
    <Fact>
    Sub ReversertKreditnotaSetterDenKrediterteOrdrensStatusEtterRestbeløpet()
        StartetDatabase()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Per")
        ' Each pass builds a new set of rows: an invoice with RestBel 0 or 500, the credited order
        ' on it, and the credit note pointing at that order. A -1000 credit invoice is tied to the
        ' note by a Journal row of kind oKodeTSkjema.
        For Each Rest As Integer In {0, 500}
            Dim FaktID As Integer = Ny("Faktura", "Nr", 1, "KID", KID, "Hon", 1000, "RestBel", Rest)
            Dim Kreditert As Integer = Ny("TSkjema", "KID", KID, "StatusID", CInt(Ordrestatus.nKreditert), "FaktID", FaktID)
            Dim Kreditnota As Integer = Ny("TSkjema", "KID", KID, "StatusID", CInt(Ordrestatus.nKreditNota), "KreditertOrdreID", Kreditert)
            Dim KreditFakt As Integer = Ny("Faktura", "Nr", 2, "KID", KID, "Hon", -1000, "RestBel", -1000)
            Ny("Journal", "Kode", oKodeTSkjema, "FaktID", KreditFakt, "TSkjemaID", Kreditnota)
            ' RevKreditnota gets the credit invoice and returns the ID of the credited order.
            Assert.Equal(Kreditert, CInt(Fakt.RevKreditnota(KreditFakt)))
            ' RestBel 0 expects the status paid, and RestBel 500 expects invoiced.
            Assert.Equal(If(Rest = 0, Ordrestatus.nFaktBetalt, Ordrestatus.nFakturert), CType(GetNotaStatus(Kreditert), Ordrestatus))
            ' After the reversal, the credit note's order row no longer exists.
            Assert.Null(Verdi("Select ID From TSkjema Where ID=" & Kreditnota))
        Next
    End Sub

    ''' <summary>
    ''' The order's total fee, the basis of the customer's discount step, is Ant * Pris of its product
    ''' lines before discount: a discounted Hon, material lines and other orders do not count.
    ''' </summary>
    <Fact>
    Sub TotalhonoraretErAntallGangerPrisPåOrdrensProduktlinjer()
        ' The second order, Annen, has a line of its own, so the test also checks that the sum is
        ' limited to ID.
        StartetDatabase()
        Dim ID As Integer = Ny("TSkjema", "KID", 1, "StatusID", CInt(Ordrestatus.nInnmeldt))
        Dim Annen As Integer = Ny("TSkjema", "KID", 1, "StatusID", CInt(Ordrestatus.nInnmeldt))
        Ny("Journal", "TSkjemaID", ID, "Kode", oKodeVare, "Ant", 2, "Pris", 500, "Rabatt", 10, "Hon", 900)
        Ny("Journal", "TSkjemaID", ID, "Kode", oKodeVare, "Ant", 1, "Pris", 300, "Hon", 300)
        Ny("Journal", "TSkjemaID", ID, "Kode", oKodeTillegg, "Ant", 1, "Pris", 250, "Hon", 250)
        Ny("Journal", "TSkjemaID", Annen, "Kode", oKodeVare, "Ant", 1, "Pris", 700, "Hon", 700)
        ' Only ID's two oKodeVare lines count, at Ant times Pris: 2 × 500 + 1 × 300 = 1300. The
        ' discounted Hon of 900, the 250 oKodeTillegg line and Annen's 700 are all left out.
        Assert.Equal(1300.0, Skjema.Regn_TotalHon(ID))
    End Sub
End Class
