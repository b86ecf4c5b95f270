''' <summary>
''' Builds report objects, gives them their selection values and then either opens the generated
''' document in a preview window or sends it straight to the printer. Each public method creates a
''' new report, sets properties such as a date range or a record ID, and reads a stored user setting
''' through GetSetting to choose one of the two paths. The default for that setting is True, so
''' preview is chosen when nothing is stored. In both paths Run is called before Document is used,
''' because the preview form and the Print call both work on the document that Run produces. Preview
''' windows become MDI children of the first form in Application.OpenForms.
''' </summary>
Class cls_Rpt

    ''' <summary>
    ''' Preview or print is chosen by the Vis value in the rptStandard section. TSkjemaID is passed
    ''' ByRef but is only read, so the caller's variable is never changed.
    ''' </summary>
    Public Sub ArbeidsKort(ByRef TSkjemaID As Integer)
        Dim rpt As New rpt_ArbKort

        rpt.TSkjemaID = TSkjemaID

        ' GetSetting returns the stored text, which is converted to Boolean for this test. When no
        ' value is stored, the default True selects the preview path.
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            ' Run has to come before PreviewForm is built, because the form is given rpt.Document,
            ' which holds the pages Run produced.
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            ' The first entry of OpenForms becomes the MDI parent, so that form must be an MDI
            ' container or this assignment throws.
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            ' The window title shows the order number looked up from the form ID, not the ID
            ' itself.
            PrintForm.Text = "Arbeidskort ordre: " & Skjema.NoAvID(TSkjemaID)
            PrintForm.Show()
        Else
            rpt.Run()
            ' The first Print argument is the VisDialog value from the same section, also
            ' defaulting to True. This call passes three arguments where several other methods
            ' pass two.
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False, False)
        End If
    End Sub

    ''' <summary>
    ''' Vis lets a caller force the preview. When Vis is False, the choice comes from the Vis value
    ''' in the rptFaktura section instead of rptStandard.
    ''' </summary>
    Public Sub SamleNota(ByVal FaktID As Long, Optional ByVal Vis As Boolean = False)
        Dim frmX As New frm_Preview
        Dim rpt As New rptSamleNota
        Dim VisBl As Boolean

        ' Example: SamleNota(id, True) previews even if rptFaktura Vis is stored as False, while
        ' SamleNota(id) with that same stored value prints directly.
        If Vis Then
            VisBl = True
        Else
            VisBl = GetSetting(AppName, "rptFaktura", "Vis", True)
        End If

        rpt.FaktID = FaktID

        If VisBl Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            ' The title carries the invoice number looked up from FaktID.
            PrintForm.Text = "Spesifisering av faktura " & Fakt.NrAvID(FaktID)
            PrintForm.Show()
        Else
            rpt.Run()
            ' The direct-print path reads VisDialog from rptStandard, not rptFaktura, so the two
            ' values this method uses come from different sections.
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False, False)
        End If
    End Sub


    ''' <summary>
    ''' Dato is passed to the report as its only input. The preview window gets no title here, so it
    ''' keeps the caption PreviewForm gives it.
    ''' </summary>
    Public Sub DagensJobber(ByRef Dato As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Dagens

        rpt.Dato = Dato
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        ' Clearing the local variable only drops this method's reference. The preview, if one is
        ' shown, has already been given rpt.Document.
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' Fra and Til are copied onto the report as its date range. Like DagensJobber, this method
    ''' leaves the preview untitled.
    ''' </summary>
    Public Sub FaktPrKunde(ByRef Fra As Date, ByRef Til As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_FaktKunde

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
    End Sub


    ''' <summary>
    ''' WID is forwarded unchanged to the report together with the date range, and must be set
    ''' before Run so the run sees it.
    ''' </summary>
    Public Sub ArbeidAnsatt(ByRef Fra As Date, ByRef Til As Date, ByVal WID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_ArbeidAnsatt

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.WID = WID
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Arbeid pr. Ansatt"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' Only Fra and Til are set on rpt here. When the Vis setting is on, a new frm_Preview is shown
    ''' and raised; when it is off, the method returns without doing anything further.
    ''' </summary>
    Public Sub ArbArt(ByRef Fra As Date, ByRef Til As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_ArbArt

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            ' Calling BringToFront after Show places frmX above the application's other windows.
            frmX.Show()
            frmX.BringToFront()
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' Follows the same pattern as ArbArt, using rpt_Arbgruppe. The setting decides only whether
    ''' frmX is shown.
    ''' </summary>
    Public Sub ArbGruppe(ByRef Fra As Date, ByRef Til As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Arbgruppe

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            frmX.Show()
            frmX.BringToFront()
        End If
        rpt = Nothing
    End Sub
    ''' <summary>
    ''' A date-range report with a fixed window title. Its print path passes three arguments to
    ''' Print.
    ''' </summary>
    Public Sub OrdreLevert(ByRef Fra As Date, ByRef Til As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_OrdreLevert

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Ordre levert"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False, False)
        End If
    End Sub
    ''' <summary>
    ''' Uses the same two-way flow. rpt is cleared at the end, which leaves any preview already
    ''' shown untouched.
    ''' </summary>
    Public Sub OrdreKunde(ByRef Fra As Date, ByRef Til As Date)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_OrdreKunde

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Ordre pr. Kunde"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' No frm_Preview is created in this method; the preview goes only through PreviewForm.
    ''' </summary>
    Public Sub OMgjoringPrKunde(ByRef Fra As Date, ByRef Til As Date)
        Dim rpt As New rpt_Omgjoringer

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Omgjøringer pr. Kunde"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' Has the same flow as OMgjoringPrKunde and differs only in report class and window title. A
    ''' change to one of these paths usually needs the same change in the others.
    ''' </summary>
    Public Sub LevertPrKunde(ByRef Fra As Date, ByRef Til As Date)
        Dim rpt As New rpt_TotLevert

        rpt.Fra = Fra
        rpt.Til = Til
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Levert pr. Kunde"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub
    ''' <summary>
    ''' ID arrives ByRef but is only read. Both ID and NotaID are set on the report before Run so
    ''' the run uses them.
    ''' </summary>
    Public Sub AvviksKort(ByRef ID As Long, ByVal NotaID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Avvikskort2

        rpt.ID = ID
        rpt.NotaID = NotaID

        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Avvikskort"
            PrintForm.Show()
        Else
            rpt.Run()
            ' This call passes three arguments to Print, with the same dialog value as the other
            ' rptStandard reports.
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False, False)
        End If

    End Sub
    ''' <summary>
    ''' Any iType other than 0, 1 or 2 matches no branch, so rpt.SQL and txtSelektering keep
    ''' whatever rpt_FaktLogg gave them before Run.
    ''' </summary>
    Public Sub FaktLogg(ByRef Fra As Date, ByRef Til As Date, ByRef iType As Short)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_FaktLogg
        'Type
        'iType = 0 er ingen spes.
        'iType = 1 er betalte fakturaer
        'iType = 2 er ubetalte fakturaer

        If iType = 0 Then
            ' All three queries join Faktura to Kontakt on KID and limit Faktura.Dato to the
            ' Between range, which includes both ends. They drop rows whose Slettet is not 0 and
            ' sort by invoice number.
            rpt.SQL = "SELECT Faktura.Nr, Kontakt.Firma, Faktura.Dato, Faktura.Forfall, Faktura.Hon, Faktura.RestBel, Faktura.Betalt FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID " & _
                  "WHERE (((Faktura.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Faktura.Slettet)=0)) ORDER BY Faktura.Nr;"
            ' txtSelektering shows the range through dFormat plus a label for the chosen filter,
            ' so the output states which selection produced it.
            rpt.txtSelektering.Text = dFormat(Fra) & " - " & dFormat(Til) & " (Alle fakturaer)"
        ElseIf iType = 1 Then
            ' Paid means Betalt is non-zero, so any non-zero flag value counts; the unpaid branch
            ' below needs exactly 0. Together the two branches split the rows of iType 0.
            rpt.SQL = "SELECT Faktura.Nr, Kontakt.Firma, Faktura.Dato, Faktura.Forfall, Faktura.Hon, Faktura.RestBel, Faktura.Betalt FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID " & _
                "WHERE (((Faktura.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Faktura.Betalt)<>0) AND ((Faktura.Slettet)=0)) ORDER BY Faktura.Nr;"
            rpt.txtSelektering.Text = dFormat(Fra) & " - " & dFormat(Til) & " (Alle betalte fakturaer)"
        ElseIf iType = 2 Then
            rpt.SQL = "SELECT Faktura.Nr, Kontakt.Firma, Faktura.Dato, Faktura.Forfall, Faktura.Hon, Faktura.RestBel, Faktura.Betalt FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID " & _
              "WHERE (((Faktura.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Faktura.Betalt)=0) AND ((Faktura.Slettet)=0)) ORDER BY Faktura.Nr;"
            rpt.txtSelektering.Text = dFormat(Fra) & " - " & dFormat(Til) & " (Alle ubetalte fakturaer)"
        End If

        ' The SQL text and the label are both assigned above, before Run, so the run works with
        ' the selection chosen by iType.
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Fakturalogg"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
    End Sub

    ''' <summary>
    ''' Takes no arguments, so the report runs with whatever selection rpt_KundeList holds itself.
    ''' </summary>
    Public Sub KundeListe()
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_KundeList

        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Kundeliste"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If

    End Sub

    ''' <summary>
    ''' Uses its own rptKvittering section for both the Vis and VisDialog values. Receipts can
    ''' therefore be set to print directly while the rptStandard reports still preview.
    ''' </summary>
    Public Sub Kvittering(ByRef ID As Integer)
        Dim rpt As New rpt_Kvittering

        rpt.KvittID = ID

        If GetSetting(AppName, "rptKvittering", "Vis", True) Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Kvittering"
            PrintForm.Show()
        Else
            rpt.Run()
            ' The dialog value here also comes from rptKvittering, not rptStandard.
            rpt.Document.Print(GetSetting(AppName, "rptKvittering", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' When bPreview is True the report is always previewed. Only when it is False does the Vis
    ''' value in the rptOrdre section decide, so a caller asking for preview overrides a stored
    ''' choice to print directly.
    ''' </summary>
    Public Sub Nota(ByRef TSkjemaID As Integer, ByVal OrdreStatus As Short, ByVal bPreview As Boolean)

        Dim rpt As New rpt_Nota
        'Skrive ut skjema
        rpt.TSkjemaID = TSkjemaID
        ' OrdreStatus is forwarded to the report along with the form ID, before Run.
        rpt.OrdreStatus = OrdreStatus

        If bPreview Then
            rpt.Run()
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Utskrift ordre nr:" & Skjema.NoAvID(TSkjemaID)
            PrintForm.Show()

        Else
            ' Example: with bPreview False and rptOrdre Vis stored as False, the report prints
            ' directly, and the dialog value is read from rptOrdre VisDialog.
            If GetSetting(AppName, "rptOrdre", "Vis", True) Then
                rpt.Run()
                Dim PrintForm As New PreviewForm(rpt.Document)
                PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
                PrintForm.Text = "Utskrift ordre nr:" & Skjema.NoAvID(TSkjemaID)
                PrintForm.Show()
            Else
                rpt.Run()
                rpt.Document.Print(GetSetting(AppName, "rptOrdre", "VisDialog", True), False)
            End If
        End If
        ' Clearing rpt covers both the bPreview branch and the setting branch, since it comes
        ' after the outer If.
        rpt = Nothing
    End Sub


    ''' <summary>
    ''' WID arrives ByRef as Integer, while other methods take it ByVal as Long. It is only assigned
    ''' to the report along with the range.
    ''' </summary>
    Public Sub Saldo(ByRef Fra As Date, ByRef Til As Date, ByRef WID As Integer)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Saldo

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.WID = WID

        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Saldoliste"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
    End Sub

    ''' <summary>
    ''' Takes no parameters, like KundeListe; the only thing that varies is the choice between
    ''' preview and print.
    ''' </summary>
    Public Sub VareListe()
        Dim rpt As New rpt_VareList

        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Vareliste"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub

    ''' <summary>
    ''' KID is forwarded to the report with the range before Run.
    ''' </summary>
    Public Sub Journal(ByRef Fra As Date, ByRef Til As Date, ByVal KID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Journal

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.KID = KID

        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Kontoutskrift"
            PrintForm.Show()
            ' Focus after Show moves input focus to the new preview window.
            PrintForm.Focus()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
    End Sub


    ''' <summary>
    ''' WID is passed as in ArbeidAnsatt, but to the deviation report.
    ''' </summary>
    Public Sub Avvik_Ansatt(ByRef Fra As Date, ByRef Til As Date, ByVal WID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Avvik_Ansatt

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.WID = WID
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Avvik pr. Ansatt"
            PrintForm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If
        rpt = Nothing
    End Sub


    ''' <summary>
    ''' KID is passed with the range. The preview is selected after Show so it becomes the active
    ''' child window.
    ''' </summary>
    Public Sub Avvik_Kunde(ByRef Fra As Date, ByRef Til As Date, ByVal KID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Avvik_Kunde

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.KID = KID
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Avvik pr. Kunde"
            PrintForm.Show()
            PrintForm.Select()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If

    End Sub

    ''' <summary>
    ''' AID is set on rpt_Avvik_Avdeling. Avvik_Avvik below passes the same kind of value to a
    ''' different report.
    ''' </summary>
    Public Sub Avvik_Avdeling(ByRef Fra As Date, ByRef Til As Date, ByVal AID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Avvik_Avdeling

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.AID = AID
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Avvik pr. Avdeling"
            PrintForm.Show()
            PrintForm.Select()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If

    End Sub

    ''' <summary>
    ''' Has the same inputs as Avvik_Avdeling but runs rpt_Avvik_Avvik under its own window title.
    ''' </summary>
    Public Sub Avvik_Avvik(ByRef Fra As Date, ByRef Til As Date, ByVal AID As Long)
        Dim frmX As New frm_Preview
        Dim rpt As New rpt_Avvik_Avvik

        rpt.Fra = Fra
        rpt.Til = Til
        rpt.AID = AID
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Kunder pr. Avvik"
            PrintForm.Show()
            PrintForm.Select()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If

    End Sub

    ''' <summary>
    ''' PrisGruppe is set on the report before Run; it is the method's only input.
    ''' </summary>
    Public Sub Prisliste(ByVal PrisGruppe As Integer)
        Dim rpt As New rpt_Prisliste

        rpt.PrisGruppe = PrisGruppe
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run() 'Dette vil starte selve rapporten
            Dim PrintForm As New PreviewForm(rpt.Document)
            PrintForm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
            PrintForm.Text = "Prisliste"
            PrintForm.Show()
            ' Activate after Show gives the new preview window focus among the MDI children.
            PrintForm.Activate()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
        End If

    End Sub

End Class
