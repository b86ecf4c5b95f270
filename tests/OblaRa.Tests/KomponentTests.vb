Imports System.Drawing.Printing
Imports System.Reflection
Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>The jobs that rest on the stand-ins: printers, the tooth chart, the OCR reader.</summary>
Public Class KomponentTests
    Implements IDisposable

    ''' <summary>Leaves the program unlicensed again, as it starts here, for the tests that follow.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        ' xUnit makes a new instance for each test and disposes it afterwards, so the licence
        ' status is reset after every test in this class.
        LisensStatus = eLisensstatus.lsNone
    End Sub

    ''' <summary>Runs Handling, answering every modal dialog it shows with Svar; gives their captions.</summary>
    Private Shared Function SvarAlle(ByVal Handling As Action, Optional ByVal Svar As DialogResult = DialogResult.OK) As List(Of String)
        Dim Titler As New List(Of String)
        ' This is a Windows Forms timer, so its ticks run on the UI thread. They fire only while
        ' Handling pumps messages, for example inside a modal dialog's loop, and a tick comes
        ' every 200 ms.
        Dim T As New Timer With {.Interval = 200}
        AddHandler T.Tick, Sub()
                               For Each F As Form In Application.OpenForms
                                   ' Each tick answers at most one modal form that has not yet
                                   ' been answered, and records its caption. Setting DialogResult
                                   ' closes that modal form. The captions are therefore listed in
                                   ' the order the dialogs were shown.
                                   If F.Modal AndAlso F.DialogResult = DialogResult.None Then
                                       Titler.Add(F.Text)
                                       F.DialogResult = Svar
                                       Exit For
                                   End If
                               Next
                           End Sub
        T.Start()
        Try
            Handling()
        Finally
            ' The timer is stopped in Finally, so dialogs shown later in the test are not answered
            ' by it.
            T.Stop()
        End Try
        Return Titler
    End Function

    <Fact>
    Sub SkrivereneListesOgValgetStyrerOrdreutskriften()
        StartetDatabase()
        For Each Vindu As Form In Application.OpenForms.Cast(Of Form).ToList()
            Vindu.Close()
        Next
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        Dim O As Integer = Ny("TSkjema", "KID", KID, "StatusID", CInt(Ordrestatus.nInnmeldt))
        Ny("Journal", "TSkjemaID", O, "Kode", oKodeVare, "Tekst", "Krone", "Ant", 1, "Pris", 1000, "Hon", 1000)
        Dim Navn As String = New PrinterSettings().PrinterName
        Dim f As New frm_SkriverSetup
        Try
            ' Showing the form and choosing the tab and printer run inside SvarAlle, so any dialog
            ' these steps raise is answered with OK.
            SvarAlle(Sub()
                         f.Show()
                         f.UiTab.SelectedIndex = 2
                         f.cboSkriver.SelectedIndex = Enumerable.Range(0, f.cboSkriver.Items.Count).First(Function(i) f.cboSkriver.Items(i).Text = Navn)
                     End Sub)
            ' The printer list must hold the installed printers in the same order.
            Assert.Equal(PrinterSettings.InstalledPrinters.Cast(Of String), Enumerable.Range(0, f.cboSkriver.Items.Count).Select(Function(i) CStr(f.cboSkriver.Items(i).Text)))
            ' Leave records the chosen printer, and unchecking chkVis turns off the preview. OK
            ' saves both, which shows up as the PrinterName value under rptOrdre.
            Kall(f, "cboSkriver_Leave", f.cboSkriver, EventArgs.Empty)
            f.chkVis.Checked = False
            Kall(f, "chkVis_Click", f.chkVis, EventArgs.Empty)
            Kall(f, "cmdOK_Click", f.cmdOK, EventArgs.Empty)
            Assert.Equal(Navn, GetSetting(AppName, "rptOrdre", "PrinterName"))
            ' The order print now goes to that printer instead of a preview.
            Dim Før As Integer = Hoved.MdiChildren.Length
            Dim Start As Date = Now
            Rpt.Nota(O, 1, False)
            ' No new MDI child appears, so no preview opened. Output printed after Start must
            ' exist.
            Assert.Equal(Før, Hoved.MdiChildren.Length)
            Assert.NotEqual("", Utskrift(Start))
        Finally
            ' The saved section is removed so that later tests do not find this printer setting.
            DeleteSetting(AppName, "rptOrdre")
            Hoved.Close()
        End Try
    End Sub

    ''' <summary>Skrivere with one printer shows the first document type's saved orientation, and
    ''' saves a changed one.</summary>
    <Fact>
    Sub SkrivereViserOgLagrerOppsettetMedEnSkriver()
        Try
            SaveSetting(AppName, "rptFaktura", "PrinterName", New PrinterSettings().PrinterName)
            ' A saved Format of "2" is shown as "Liggende". Choosing index 0 and leaving the box
            ' saves "1".
            SaveSetting(AppName, "rptFaktura", "Format", "2")
            Dim f As New frm_Skrivere
            SvarAlle(Sub() f.Show())
            Assert.Equal("Liggende", f.cboFormat.Text)
            f.cboFormat.SelectedIndex = 0
            Kall(f, "cboFormat_Leave", f.cboFormat, EventArgs.Empty)
            Assert.Equal("1", GetSetting(AppName, "rptFaktura", "Format"))
            f.Close()
        Finally
            ' Every section the window may have written is removed, so no setting from this test
            ' is left for the tests that follow.
            For Each Rapport As String In {"rptFaktura", "rptStandard", "rptOrdre", "rptArbeidskort", "rptAvvikskort"}
                DeleteSetting(AppName, Rapport)
            Next
        End Try
    End Sub

    ''' <summary>The old text settings are converted per report: each report's Format from its own
    ''' setting (Stående 1, Liggende 2).</summary>
    <Fact>
    Sub SkriveroppsettetGjørFormatTilTallForHverRapport()
        Try
            ' Each report gets its own old text value, and the two differ. The expected "2" and
            ' "1" prove that each report is converted from its own setting.
            For Each S In {New With {.Rapport = "rptFaktura", .Format = "Liggende"}, New With {.Rapport = "rptStandard", .Format = "Stående"}}
                SaveSetting(AppName, S.Rapport, "New", "False")
                SaveSetting(AppName, S.Rapport, "Format", S.Format)
            Next
            Prn.UpdatePrinterReg()
            Assert.Equal("2", GetSetting(AppName, "rptFaktura", "Format"))
            Assert.Equal("1", GetSetting(AppName, "rptStandard", "Format"))
        Finally
            For Each Rapport As String In {"rptFaktura", "rptStandard"}
                DeleteSetting(AppName, Rapport, "New")
                DeleteSetting(AppName, Rapport, "Format")
            Next
        End Try
    End Sub

    <Fact>
    Sub TannmerkerPåOrdrenVisesIgjenNårDenÅpnes()
        StartetDatabase()
        LisensStatus = eLisensstatus.lsOK
        Dim O As Integer = Ny("TSkjema", "KID", Ny("Kontakt", "Firma", "Tannlege Ola"), "StatusID", CInt(Ordrestatus.nInnmeldt))
        ' The private static Teeth array lists tooth numbers in drawing order. Array.IndexOf turns
        ' a tooth number into the index that ToothRect takes. A number not in the array gives -1.
        Dim Tenner As Integer() = GetType(AxTechTeethctrl.Axctl_Tenner).GetField("Teeth", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Dim Rute = Function(k As AxTechTeethctrl.Axctl_Tenner, Tann As Integer) CType(Kall(k, "ToothRect", Array.IndexOf(Tenner, Tann)), Rectangle)
        Dim f As New frm_Nota With {.ID = O}
        f.Show()
        ' A left click on 36 and a right click on 46, each 2 pixels inside the tooth's rectangle.
        ' Closing the form saves them: 36 with Kode oKodeBroledd, and 46 with Imp True.
        For Each Klikk In {New With {.Tann = 36, .Knapp = MouseButtons.Left}, New With {.Tann = 46, .Knapp = MouseButtons.Right}}
            Dim r As Rectangle = Rute(f.Tenner, Klikk.Tann)
            Kall(f.Tenner, "OnMouseDown", New MouseEventArgs(Klikk.Knapp, 1, r.X + 2, r.Y + 2, 0))
        Next
        f.Close()
        Assert.Equal(oKodeBroledd, CInt(Verdi("Select Kode From TJournal Where SkjemaID=" & O & " And Tann=36")))
        Assert.Equal(True, Verdi("Select Imp From TJournal Where SkjemaID=" & O & " And Tann=46"))
        f = New frm_Nota With {.ID = O}
        f.Show()
        Dim Bilde As New Bitmap(f.Tenner.Width, f.Tenner.Height)
        f.Tenner.DrawToBitmap(Bilde, New Rectangle(0, 0, Bilde.Width, Bilde.Height))
        ' After reopening, tooth 36 must be drawn LightSkyBlue and the unmarked 37 white. Both are
        ' sampled 2 pixels in from the left edge, at half the tooth's height.
        Dim Merket As Rectangle = Rute(f.Tenner, 36), Tom As Rectangle = Rute(f.Tenner, 37)
        Assert.Equal(Color.LightSkyBlue.ToArgb(), Bilde.GetPixel(Merket.X + 2, Merket.Y + Merket.Height \ 2).ToArgb())
        Assert.Equal(Color.White.ToArgb(), Bilde.GetPixel(Tom.X + 2, Tom.Y + Tom.Height \ 2).ToArgb())
        f.Close()
    End Sub

    <Fact>
    Sub OcrInnlesingeneOgOcrVerktøyetSvarer()
        StartetDatabase()
        Dim m As frm_Main = Hovedvindu()
        ' The toolbar tool must show exactly one modal dialog, and its caption is "OCR".
        Assert.Equal({"OCR"}, SvarAlle(Sub() Kall(m, "Toolbar_ToolClick", m.iToolbar, New ToolClickEventArgs(m.iToolbar.Tools("VisOcrinnlesninger")))))
        Dim i As New frm_Innbetaling
        i.Show()
        ' The file is not chosen: the reader returns without an error box.
        Assert.Equal({"Les inn OCR-fil"}, SvarAlle(Sub() Kall(i, "Tbar_ToolClick", i.Tbar, New ToolClickEventArgs(i.Tbar.Tools("OCR"))), DialogResult.Cancel))
        i.Close()
    End Sub
End Class
