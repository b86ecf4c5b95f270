' Fills the order form when it loads, either from an existing TSkjema row (ID greater than 0) or
' as a blank new nota. For an existing row it opens rsNota with a keyset, optimistic-lock cursor
' and keeps it in a form-level field, copies its columns into the controls, and selects combo
' entries by matching each item's data to the stored IDs. Finalized statuses, and a licence status
' of lsNone or lsUgyldig, switch the form to read-only and disable its edit buttons. Both branches
' then call Summer and bind GridP, GridM and GridA to SQL built from ID. IsDirty is cleared last,
' after all the filling.
Partial Public Class frm_Nota
    Inherits System.Windows.Forms.Form

    Private Sub frm_Nota_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Int32
        Dim RsStatus As ADODB.Recordset
        ' Stays 0 when ID is not positive or no TSkjema row matches, so none of the status
        ' comparisons below apply.
        Dim lStatusID As Int16 = 0
        ' Runs before any combo is searched; the selection loops further down can only match items
        ' already in the lists.
        Set_cbo()
        ' Starts editable; only the finalized-status case or the licence check below set it back
        ' to True.
        IsReadOnly = False
        TBar.Tools.Item("Lukk").SharedProps.Caption = "Lagre/Lukk"
        If IsNyOrdre = True Then
            TBar.Tools.Item("Avbryt").SharedProps.Visible = True
        Else
            TBar.Tools.Item("Avbryt").SharedProps.Visible = False
        End If
        UiTab2.TabPages(1).TabVisible = False
        ' The Tenner properties are set before ReLoad, so it loads for this ID with HostType 1 and
        ' the lab connection. Its tab is shown only when Wkr.UseGrafikk is True.
        If Wkr.UseGrafikk = True Then
            Tenner.ID = ID
            Tenner.HostType = 1
            Tenner.ConnectionString = LabCon.ConnectionString
            Tenner.ReLoad()
            UiTab1.TabPages(2).TabVisible = True
        Else
            UiTab1.TabPages(2).TabVisible = False
        End If

        ' Zero or negative IDs take the new-nota branch at the end.
        If ID > 0 Then
            ' Computed through Skjema.Regn_TotalHon from ID alone, before and independent of the
            ' recordset opened next.
            TotalHon = Skjema.Regn_TotalHon(ID)
            rsNota = New ADODB.Recordset
            ' The numeric ID is concatenated into the SQL. rsNota stays open in a form-level
            ' field, and its keyset, optimistic-lock cursor allows updates through it.
            rsNota.Open("Select * From TSkjema Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' If no row matches, no control is filled, but Summer still runs and the grids are
            ' still bound with this ID below.
            If rsNota.EOF = False Then
                PasientID = CLng(rsNota.Fields("PasientID").Value)
                lStatusID = CShort(rsNota.Fields("StatusID").Value)
                ' Five finalized statuses lock the form, nKreditNota only narrows the status list
                ' and locks GroupBox1, and every other status only sets the title.
                Select Case lStatusID
                    Case Ordrestatus.nFakturert, Ordrestatus.nKreditert, Ordrestatus.nSlettet, Ordrestatus.nFaktBetalt, Ordrestatus.nFaktTap
                        IsReadOnly = True
                        TBar.Tools.Item("Lukk").SharedProps.Caption = "Lukk"
                        RsStatus = New ADODB.Recordset
                        ' Adds the single OrdreStatus row for the current StatusID, with StatusID
                        ' as item data. For a StatusID of 5, one item with data 5 is appended.
                        RsStatus.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        If RsStatus.EOF = False Then
                            cboStatus.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(CStr(RsStatus.Fields("Status").Value), CInt(RsStatus.Fields("StatusID").Value)))
                        End If
                        RsStatus.Close()
                        cboStatus.SelectedIndex = 0

                        cmdPDelete.Enabled = False
                        cmdPEdit.Enabled = False
                        cmdPNew.Enabled = False
                        cmdMDelete.Enabled = False
                        cmdMEdit.Enabled = False
                        cmdMNew.Enabled = False
                        UiButton3.Enabled = False
                        GroupBox1.Enabled = False
                        txtNotaTekst.ReadOnly = True
                        txtRef.ReadOnly = True
                        If lStatusID = Ordrestatus.nKreditNota Then
                            Me.Text = "Kreditnota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        ElseIf lStatusID = Ordrestatus.nKreditert Then
                            Me.Text = "Kreditert ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        ElseIf BNum(rsNota.Fields("Jobbnr").Value) > 0 Then
                            Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        Else
                            Me.Text = "Ny Ordre - [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        End If
                    ' Buttons, text boxes and IsReadOnly are left as they are here; only the
                    ' status list and GroupBox1 are restricted.
                    Case Ordrestatus.nKreditNota
                        RsStatus = New ADODB.Recordset
                        RsStatus.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        If RsStatus.EOF = False Then
                            cboStatus.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(CStr(RsStatus.Fields("Status").Value), CInt(RsStatus.Fields("StatusID").Value)))
                        End If
                        RsStatus.Close()
                        cboStatus.SelectedIndex = 0
                        GroupBox1.Enabled = False
                        Me.Text = "Kreditert ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                    Case Else
                        If BNum(rsNota.Fields("Jobbnr").Value) > 0 Then
                            Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        Else
                            Me.Text = "Ny Ordre - [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        End If
                End Select

                ' Runs after the status handling and overrides it for any status. It also disables
                ' the cmdA buttons and txtNotater, which the status case leaves alone. Its title
                ' never takes the "Ny Ordre" form, so a Jobbnr of 0 gives "Ordre - 0 [customer]".
                If LisensStatus = eLisensstatus.lsNone Or LisensStatus = eLisensstatus.lsUgyldig Then
                    IsReadOnly = True
                    ' Picks the first item for now; the loop after HentKunde selects again by
                    ' StatusID.
                    cboStatus.SelectedIndex = 0
                    cmdPDelete.Enabled = False
                    cmdPEdit.Enabled = False
                    cmdPNew.Enabled = False
                    cmdADelete.Enabled = False
                    cmdAEdit.Enabled = False
                    cmdANew.Enabled = False
                    cmdMDelete.Enabled = False
                    cmdMEdit.Enabled = False
                    cmdMNew.Enabled = False
                    UiButton3.Enabled = False
                    GroupBox1.Enabled = False
                    txtNotaTekst.ReadOnly = True
                    txtNotater.ReadOnly = True
                    If lStatusID = Ordrestatus.nKreditNota Then
                        Me.Text = "Kreditnota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                    ElseIf lStatusID = Ordrestatus.nKreditert Then
                        Me.Text = "Kreditert ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                    Else
                        Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                    End If
                End If

                HentKunde(CLng(rsNota.Fields("KID").Value))
                ' Linear search for the first item whose data equals StatusID. With item data 1,
                ' 3, 7 and StatusID 7, index 2 is selected. If nothing matches, the earlier
                ' selection stays.
                For i = 0 To cboStatus.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboStatus, i) = rsNota.Fields("StatusID").Value Then cboStatus.SelectedIndex = i : Exit For

                Next
                ' Nullable text columns are copied only when not DBNull, so a Null leaves the
                ' control's current text.
                If Not IsDBNull(rsNota.Fields("Arbeid").Value) Then txtArbBesk.Text = CStr(rsNota.Fields("Arbeid").Value)


                ' Re-read from the same column before HentPas uses it.
                PasientID = CLng(rsNota.Fields("PasientID").Value)

                HentPas(PasientID)
                If Not IsDBNull(rsNota.Fields("Farge").Value) Then txtFarge.Text = CStr(rsNota.Fields("Farge").Value)
                If Not IsDBNull(rsNota.Fields("Kommentar").Value) Then txtKommentar.Text = CStr(rsNota.Fields("Kommentar").Value)
                If Not IsDBNull(rsNota.Fields("Vedlegg").Value) Then txtVedlegg.Text = CStr(rsNota.Fields("Vedlegg").Value)

                If Not IsDBNull(rsNota.Fields("Notater").Value) Then txtNotater.Text = CStr(rsNota.Fields("Notater").Value)
                If Not IsDBNull(rsNota.Fields("NotaTekst").Value) Then txtNotaTekst.Text = CStr(rsNota.Fields("NotaTekst").Value)
                If Not IsDBNull(rsNota.Fields("Referanse").Value) Then txtRef.Text = CStr(rsNota.Fields("Referanse").Value)

                ' IsDate guards each date column, so a Null or a non-date value leaves the control
                ' unchanged.
                If IsDate(rsNota.Fields("Innmeldt").Value) Then txtInnmeldt.Text = dFormat(rsNota.Fields("Innmeldt").Value)
                If IsDate(rsNota.Fields("Ferdig").Value) Then cboFerdig.Value = dFormat(rsNota.Fields("Ferdig").Value)

                ' Only the time of day from Ut is shown.
                If IsDate(rsNota.Fields("Ut").Value) Then txtKlokke.Text = Format(rsNota.Fields("Ut").Value, "Short Time")

                If Not IsDBNull(rsNota.Fields("Bok").Value) Then txtTimebok.Text = CStr(rsNota.Fields("Bok").Value)
                ' Ferdig is shown three ways: as a date in cboFerdig, as a long text in txtFerdig,
                ' and as the raw value in txtFerdigTid. In txtFerdig, ProperCase capitalises the
                ' weekday name, which comes before the long date and the short time.
                If IsDate(rsNota.Fields("Ferdig").Value) Then
                    txtFerdig.Text = StrConv(Format(rsNota.Fields("Ferdig").Value, "dddd"), VbStrConv.ProperCase) & " " & Format(rsNota.Fields("Ferdig").Value, "Long Date") & " " & Format(rsNota.Fields("Ferdig").Value, "Short Time")
                    txtFerdigTid.Text = rsNota.Fields("Ferdig").Value
                End If

                ' Unlike the other date fields, a missing Provet date explicitly blanks the
                ' control.
                If IsDate(rsNota.Fields("Provet").Value) Then
                    cboProvet.Value = Format(rsNota.Fields("Provet").Value, "Short Date")
                Else
                    cboProvet.Text = ""
                End If
                ' Same first-match search for each staff and department combo, keyed on its own
                ' column (Ansatt0 to Ansatt3, WID, Avd0 to Avd3).
                For i = 0 To cboAnsatt0.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAnsatt0, i) = rsNota.Fields("Ansatt0").Value Then cboAnsatt0.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAnsatt1.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAnsatt1, i) = rsNota.Fields("Ansatt1").Value Then cboAnsatt1.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAnsatt2.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAnsatt2, i) = rsNota.Fields("Ansatt2").Value Then cboAnsatt2.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAnsatt3.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAnsatt3, i) = rsNota.Fields("Ansatt3").Value Then cboAnsatt3.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAnsvarlig.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAnsvarlig, i) = rsNota.Fields("WID").Value Then cboAnsvarlig.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAvd0.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAvd0, i) = rsNota.Fields("Avd0").Value Then cboAvd0.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAvd1.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAvd1, i) = rsNota.Fields("Avd1").Value Then cboAvd1.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAvd2.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAvd2, i) = rsNota.Fields("Avd2").Value Then cboAvd2.SelectedIndex = i : Exit For
                Next
                For i = 0 To cboAvd3.Items.Count - 1
                    If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboAvd3, i) = rsNota.Fields("Avd3").Value Then
                        cboAvd3.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
            ' Summer runs after the fields are loaded, and the new-nota branch calls it too.
            Summer()
            GridP.DatabaseName = ConStr
            ' Product lines are the Journal rows of this TSkjema whose Kode equals oKodeVare. Each
            ' grid gets HoldFields and then Rebind, in that order.
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=" & ID & ") AND ((Journal.Kode)=" & oKodeVare & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.DatabaseName = ConStr
            ' Material lines have no direct TSkjema key; they are reached through the Journal rows
            ' of this TSkjema via JournalMatr.LinkID.
            GridM.RecordSource = "SELECT JournalMatr.ID, JournalMatr.LinkID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Batch, JournalMatr.Farge, JournalMatr.Ant, JournalMatr.Pris, JournalMatr.Rabatt, JournalMatr.Hon FROM Journal INNER JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE (((Journal.TSkjemaID)=" & ID & "));"
            GridM.HoldFields()
            GridM.Rebind()

            GridA.DatabaseName = ConStr
            ' LEFT JOINs keep deviation rows that have no matching Worker or AvvikType, with those
            ' columns empty.
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=" & Val(ID) & "));"
            GridA.HoldFields()
            GridA.Rebind()

        Else
            ' The new-nota branch always reloads Tenner with ID 0, whatever Wkr.UseGrafikk is;
            ' that setting only decided the tab's visibility above.
            Tenner.ID = 0
            Tenner.HostType = 1
            Tenner.ConnectionString = LabCon.ConnectionString
            Tenner.ReLoad()
            Me.Text = "Ny Nota"
            Summer()
            GridP.DatabaseName = ConStr
            ' TSkjemaID = 0 selects journal lines not yet attached to any TSkjema row.
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=0) AND ((Journal.Kode)=" & oKodeVare & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.RecordSource = "SELECT JournalMatr.ID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Ant, JournalMatr.Farge FROM Journal LEFT JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE ((Not (JournalMatr.Tekst) Is Null) AND ((Journal.TSkjemaID)=0))"
            ' GridM ends this branch with an empty RecordSource and no DatabaseName set here, so
            ' its Rebind binds no query.
            GridM.RecordSource = ""
            GridM.HoldFields()
            GridM.Rebind()
            GridA.DatabaseName = ConStr
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=0));"
            GridA.HoldFields()
            GridA.Rebind()
        End If
        ' Cleared after every control has been filled, so the form starts out as unmodified.
        IsDirty = False

    End Sub

End Class
