' Creates a new order row in TSkjema for a chosen customer, optionally copying the journal and
' material lines of a standard order onto it. Load fills the status and standard-order lists and
' loads the customer when KundeID was set beforehand. OK runs LagreOrdre, hands the saved ID back
' through Ordre.ID and flags Timebok for refresh; Close leaves Ordre.ID at zero. The customer,
' patient and finish dialogs return their picks through shared values (Kunde.ID, SokPasID,
' Ferdig_*), which this form reads after ShowDialog. A timer keeps OK disabled until a customer is
' chosen.
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frm_NyOrdre
    ''' <summary>
    ''' Zero or less means a new order; after saving it holds the TSkjema ID of the saved row.
    ''' </summary>
    Public ID As Long
    ''' <summary>
    ''' Set by the caller before showing, or by the customer search; while zero, OK stays disabled.
    ''' </summary>
    Public KundeID As Long
    ''' <summary>
    ''' Set only through the patient search and written to the order's PasientID column.
    ''' </summary>
    Private PasientID As Long
    ''' <summary>
    ''' Cleared at the end of Load and set whenever the patient name text changes.
    ''' </summary>
    Private IsDirty As Boolean

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' A zero Ordre.ID tells the caller that no order was saved.
        Ordre.ID = 0
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' LagreOrdre sets ID to the saved row's ID, so it must run before ID is copied into
        ' Ordre.ID.
        LagreOrdre()
        Ordre.ID = ID
        If CheckIfIsLoaded("Timebok", True) = True Then
            bUpdateTimebok = True
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes the order row first, then for a new order its journal entry, then copies any selected
    ''' standard order's lines, and finally reads back the order ID.
    ''' </summary>
    Private Sub LagreOrdre()
        Dim objRs As New ADODB.Recordset
        ' The ID=0 filter opens an updatable TSkjema recordset used as the AddNew target for the
        ' new row.
        objRs.Open("Select * From TSkjema Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' Owner (Wkr.ID), customer and the next job number from NesteJobb are set only when the
        ' order is new.
        If ID <= 0 Then
            objRs.AddNew()
            objRs.Fields("WID").Value = Wkr.ID
            objRs.Fields("KID").Value = Val(KundeID)
            objRs.Fields("Jobbnr").Value = NesteJobb()
        End If

        objRs.Fields("PasNavn").Value = BStr(txtPasNavn.Text)
        objRs.Fields("Arbeid").Value = BStr(txtArbBesk.Text)
        ' StatusID is the item data of the chosen status entry, filled by Set_cbo.
        objRs.Fields("StatusID").Value = GetItemData(cboStatus, cboStatus.SelectedIndex)

        ' Text that does not parse as a date is stored as DBNull instead of failing the update.
        If IsDate(cboInnmeldt.Value) = True Then
            objRs.Fields("Innmeldt").Value = dFormat(cboInnmeldt.Value)
        Else
            objRs.Fields("Innmeldt").Value = System.DBNull.Value
        End If

        If IsDate(cboFerdig.Value) = True Then
            objRs.Fields("Ferdig").Value = dFormat(cboFerdig.Value)
        Else
            objRs.Fields("Ferdig").Value = System.DBNull.Value
        End If

        If IsDate(txtKlokke.Text) = True Then
            objRs.Fields("Ut").Value = Format$(txtKlokke.Text, "Short Time")
        Else
            objRs.Fields("Ut").Value = System.DBNull.Value
        End If

        objRs.Fields("Bok").Value = txtTimebok.Text
        objRs.Fields("PasientID").Value = PasientID
        ' After Update, objRs.Fields("ID") gives the row's ID, which the journal and copied lines
        ' below use as TSkjemaID.
        objRs.Update()

        ' A new order gets one journal entry with code oKodeTSkjema, status "T", Fakturert -1 and
        ' all amounts zero; with job number 1234 and reference "AB" the text becomes "Ordre nr.
        ' 1234 - AB".
        If ID <= 0 Then
            Dim objJournal As New ADODB.Recordset
            objJournal.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
            objJournal.AddNew()
            objJournal.Fields("Dato").Value = dFormat(Now())
            objJournal.Fields("Kode").Value = oKodeTSkjema '*** Kode for testarbeid ***
            objJournal.Fields("Status").Value = "T"
            objJournal.Fields("WID").Value = Wkr.ID
            objJournal.Fields("Fakturert").Value = -1
            objJournal.Fields("Hon").Value = 0
            objJournal.Fields("Pris").Value = 0
            objJournal.Fields("MvaSats").Value = 0
            objJournal.Fields("MvaBel").Value = 0
            If Len(txtPasRef.Text) > 0 Then
                objJournal.Fields("Tekst").Value = "Ordre nr. " & objRs.Fields("Jobbnr").Value & " - " & BStr(txtPasRef.Text)
            Else
                objJournal.Fields("Tekst").Value = "Ordre nr. " & objRs.Fields("Jobbnr").Value
            End If
            objJournal.Fields("KID").Value = BNum(KundeID)
            objJournal.Fields("Jobbnr").Value = objRs.Fields("Jobbnr").Value
            objJournal.Fields("TSkjemaID").Value = objRs.Fields("ID").Value
            objJournal.Update()
            objJournal.Close()
        End If

        ' txtID holds the TSkjema ID of the standard order picked in lstArbeid; when above zero,
        ' its journal lines with code oKodeVare are copied onto this order.
        If BNum(txtID.Text) > 0 Then
            Dim objRsStd As New ADODB.Recordset
            objRsStd.Open("Select * From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & CLng(BNum(txtID.Text)), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            If objRsStd.EOF = False Then
                While objRsStd.EOF = False
                    ' Each source line gets fresh insert targets in Journal and JournalMatr.
                    Dim objRs2 As New ADODB.Recordset
                    objRs2.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                    Dim objMatr As New ADODB.Recordset
                    objMatr.Open("Select * From JournalMatr Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                    objRs2.AddNew()

                    Dim i As Int16
                    ' Columns are copied by index, skipping ID; index copying works because both
                    ' recordsets select all columns of Journal. Owner, customer, order link and
                    ' job number are taken from the new order, invoice fields reset to 0 and Dato
                    ' set to now.
                    For i = 0 To objRsStd.Fields.Count - 1
                        If objRsStd.Fields(i).Name <> "ID" Then
                            If objRsStd.Fields(i).Name = "KID" Then
                                objRs2.Fields("KID").Value = KundeID
                            ElseIf objRsStd.Fields(i).Name = "WID" Then
                                objRs2.Fields("WID").Value = Wkr.ID
                            ElseIf objRsStd.Fields(i).Name = "TSkjemaID" Then
                                objRs2.Fields("TSkjemaID").Value = objRs.Fields("ID").Value
                            ElseIf objRsStd.Fields(i).Name = "FaktID" Then
                                objRs2.Fields("FaktID").Value = 0
                            ElseIf objRsStd.Fields(i).Name = "Fakturert" Then
                                objRs2.Fields("Fakturert").Value = 0
                            ElseIf objRsStd.Fields(i).Name = "JobbNr" Then
                                objRs2.Fields("JobbNr").Value = objRs.Fields("Jobbnr").Value
                            ElseIf objRsStd.Fields(i).Name = "Dato" Then
                                objRs2.Fields(i).Value = dFormat(Now())
                            Else
                                objRs2.Fields(i).Value = objRsStd.Fields(i).Value
                            End If
                        End If
                    Next
                    ' After Update, objRs2's new ID becomes the LinkID of the copied material
                    ' lines.
                    objRs2.Update()

                    Dim objRsM1 As New ADODB.Recordset
                    ' Material lines of the standard order belonging to this source journal line,
                    ' found through LinkID.
                    objRsM1.Open("Select * From JournalMatr Where TSkjemaID=" & CLng(BNum(txtID.Text)) & " And LinkID=" & CLng(objRsStd.Fields("ID").Value), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

                    ' Each material line is copied the same way, relinked to the new order and new
                    ' journal row, with Rabatt reset to 0.
                    While objRsM1.EOF = False
                        objMatr.AddNew()
                        Dim i2 As Int16
                        For i2 = 0 To objRsM1.Fields.Count - 1
                            If objRsM1.Fields(i2).Name <> "ID" Then
                                If objRsM1.Fields(i2).Name = "KID" Then
                                    objMatr.Fields("KID").Value = KundeID
                                ElseIf objRsM1.Fields(i2).Name = "WID" Then
                                    objMatr.Fields("WID").Value = Wkr.ID
                                ElseIf objRsM1.Fields(i2).Name = "TSkjemaID" Then
                                    objMatr.Fields("TSkjemaID").Value = objRs.Fields("ID").Value
                                ElseIf objRsM1.Fields(i2).Name = "LinkID" Then
                                    objMatr.Fields("LinkID").Value = objRs2.Fields("ID").Value
                                ElseIf objRsM1.Fields(i2).Name = "Dato" Then
                                    objMatr.Fields(i2).Value = dFormat(Now())
                                ElseIf objRsM1.Fields(i2).Name = "Rabatt" Then
                                    objMatr.Fields(i2).Value = 0
                                Else
                                    objMatr.Fields(i2).Value = objRsM1.Fields(i2).Value
                                End If
                            End If
                        Next

                        objMatr.Update()
                        objRsM1.MoveNext()
                    End While
                    objRsM1.Close()
                    objMatr.Close()
                    objRs2.Close()

                    objRsStd.MoveNext()
                End While

            End If
            objRsStd.Close()
        End If

        ' The order ID is read before the recordset is closed and then passed to
        ' Skjema.OppTimebok.
        ID = objRs.Fields("ID").Value
        objRs.Close()
        Skjema.OppTimebok(ID)

    End Sub

    ''' <summary>
    ''' Fills the customer fields from Kontakt by KundeID; null columns leave their textbox
    ''' unchanged, and the place name is looked up from the postal code with FinnPostSted.
    ''' </summary>
    Private Sub HentKunde()
        Dim objRs As New ADODB.Recordset
        objRs.Open("Select * From Kontakt Where ID=" & KundeID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If objRs.EOF = False Then
            txtKNr.Text = objRs.Fields("KundeNr").Value
            txtKundenr.Text = objRs.Fields("KundeNr").Value
            If IsDBNull(objRs.Fields("Firma").Value) = False Then
                txtNavn.Text = objRs.Fields("Firma").Value
            End If
            If IsDBNull(objRs.Fields("Adr1").Value) = False Then
                txtAdr1.Text = objRs.Fields("Adr1").Value
            End If
            If IsDBNull(objRs.Fields("Post").Value) = False Then
                txtPost.Text = objRs.Fields("Post").Value
            End If
            If IsDBNull(objRs.Fields("Post").Value) = False Then
                txtSted.Text = FinnPostSted(objRs.Fields("Post").Value)
            End If
        End If
        objRs.Close()
    End Sub

    ''' <summary>
    ''' The search dialog returns its pick in Kunde.ID; it is reset to 0 after use so a later search
    ''' does not reuse it, and a zero result changes nothing.
    ''' </summary>
    Private Sub txtKNr_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKNr.ButtonClick
        Dim SokKunde As New frm_HentKunde
        SokKunde.Owner = Me
        SokKunde.ShowDialog()

        If Kunde.ID > 0 Then
            KundeID = Kunde.ID
            HentKunde()
            Kunde.ID = 0
        End If
    End Sub


    ''' <summary>
    ''' Polls KundeID so OK becomes enabled as soon as a customer is set by any path.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If KundeID = 0 Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Lists statuses with StatusID below 6 in StatusID order, storing StatusID as item data, and
    ''' selects the first as the default.
    ''' </summary>
    Private Sub Set_cbo()
        Dim objRs As New ADODB.Recordset
        objRs.Open("Select * From OrdreStatus Where StatusID < 6 Order By StatusID", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        cboStatus.Items.Clear()
        While objRs.EOF = False
            cboStatus.Items.Add(New VB6.ListBoxItem(objRs.Fields("Status").Value, objRs.Fields("StatusID").Value))
            objRs.MoveNext()
        End While
        objRs.Close()
        cboStatus.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Fills the status and standard-order lists, then loads the customer if one was preset, and
    ''' clears IsDirty last so the loading steps leave it false.
    ''' </summary>
    Private Sub frm_NyOrdre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Set_cbo()

        Dim objRs As New ADODB.Recordset
        objRs.Open("SELECT TSkjema.ID, TSkjema.JobbNr, TSkjema.Arbeid FROM TSkjema WHERE (((TSkjema.StandardOrdre)<>0));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        lstArbeid.Items.Clear()
        ' The first entry carries item data 0, meaning no standard order; selecting it clears the
        ' description.
        lstArbeid.Items.Add(New VB6.ListBoxItem("<Velg standardordre om dette benyttes>", 0))
        If objRs.EOF = False Then
            While objRs.EOF = False
                ' The job number is padded with spaces and cut to six characters so descriptions
                ' line up; "42" becomes "42    " followed by a space and the work text.
                lstArbeid.Items.Add(New VB6.ListBoxItem(Strings.Left(objRs.Fields("JobbNr").Value & "      ", 6) & " " & objRs.Fields("Arbeid").Value, objRs.Fields("ID").Value))
                objRs.MoveNext()
            End While
        End If
        objRs.Close()
        lstArbeid.SelectedIndex = 0

        If KundeID = 0 Then
            cmdOK.Enabled = False
        Else
            HentKunde()
        End If

        IsDirty = False
    End Sub

    Private Sub lstArbeid_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstArbeid.SelectedIndexChanged
        ' The chosen entry's TSkjema ID goes into txtID, which LagreOrdre and cmdNonStandard read.
        txtID.Text = GetItemData(lstArbeid, lstArbeid.SelectedIndex)
        If BNum(txtID.Text) > 0 Then
            Dim objRs As New ADODB.Recordset
            objRs.Open("Select ID, Arbeid From TSkjema Where ID=" & CLng(BNum(txtID.Text)), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If objRs.EOF = False Then
                txtArbBesk.Text = BStr(objRs.Fields("Arbeid").Value)
            Else
                txtArbBesk.Text = ""
            End If
            objRs.Close()
            ' The removal button is enabled only while a real standard order is selected.
            cmdNonStandard.Enabled = True
        Else
            txtArbBesk.Text = ""
            cmdNonStandard.Enabled = False
        End If
    End Sub

    Private Sub txtKlokke_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKlokke.ButtonClick
    End Sub

    ''' <summary>
    ''' The finish dialog returns its values through Ferdig_Dato, Ferdig_Klokke and Ferdig_Timebok;
    ''' a midnight value or zero counts as not chosen, so a time of exactly 00:00 is ignored.
    ''' </summary>
    Private Sub txtFerdig_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFerdig.ButtonClick
        Dim Velg As New frm_VelgFerdig
        Velg.ShowDialog()

        If Ferdig_Dato <> CDate("00:00:00") Then
            cboFerdig.Value = Ferdig_Dato
        End If

        If Ferdig_Klokke <> CDate("00:00:00") Then
            txtKlokke.Text = Ferdig_Klokke
        End If

        If Ferdig_Timebok <> 0 Then
            txtTimebok.Text = Ferdig_Timebok
        End If

        ' The summary text is built only when both date and time were chosen: capitalised weekday,
        ' long date, then short time.
        If Ferdig_Dato <> CDate("00:00:00") And Ferdig_Klokke <> CDate("00:00:00") Then
            txtFerdig.Text = StrConv(Format$(Ferdig_Dato, "dddd"), VbStrConv.ProperCase) & " " & Format$(Ferdig_Dato, "Long Date") & " " & Format$(Ferdig_Klokke, "Short Time")
        End If
    End Sub


    ''' <summary>
    ''' The patient search returns SokPasID; a found patient sets the name and PasientID, an unknown
    ''' ID clears both, and SokPasID is reset to 0 afterwards.
    ''' </summary>
    Private Sub txtPasNavn_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.ButtonClick
        Dim PasSok As New frm_PasientSok
        PasSok.ShowDialog()

        If SokPasID > 0 Then
            Dim objRs As New ADODB.Recordset
            objRs.Open("Select ID,Navn From Pasient Where ID=" & SokPasID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If objRs.EOF = False Then
                txtPasNavn.Text = IIf(IsDBNull(objRs.Fields("Navn").Value), "", objRs.Fields("Navn").Value)
                PasientID = SokPasID
            Else
                txtPasNavn.Text = ""
                PasientID = 0
            End If
            objRs.Close()
            SokPasID = 0
        End If
    End Sub

    Private Sub txtPasNavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.LostFocus

    End Sub

    Private Sub txtPasNavn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' After confirmation, clears the StandardOrdre flag on the selected order, pauses one second,
    ''' reloads the status list (resetting its selection to the first status) and removes the entry
    ''' from lstArbeid.
    ''' </summary>
    Private Sub cmdNonStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNonStandard.Click
        If MessageBox.Show("Ønsker du å ta bort denne Ordre som standardordre?", "Standardordre", MessageBoxButtons.YesNo, _
         MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            LabCon.Execute("Update TSkjema Set StandardOrdre=0 Where ID=" & CLng(BNum(txtID.Text)))
            System.Threading.Thread.Sleep(1000)
            Set_cbo()
            ' The index must be captured before the selection is moved to the placeholder, which
            ' also clears txtID and disables this button through SelectedIndexChanged.
            Dim iValgt As Integer = lstArbeid.SelectedIndex
            lstArbeid.SelectedIndex = 0
            lstArbeid.Items.RemoveAt(iValgt)
        End If
    End Sub
End Class
