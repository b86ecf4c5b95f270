' Creates or updates an order row in TSkjema for a customer and a patient, and can copy the
' Journal and JournalMatr lines of a chosen standard order onto it. Load fills the status combo,
' fills both standard-order lists and reads the customer. Typing in the patient boxes queries
' Pasient and shows the matches in GridPas, and picking a match sets PasientID. OK runs
' LagreOrdre, which writes TSkjema, adds a Journal row for a new order, copies any template lines
' and then passes the saved ID to Skjema.OppTimebok. GettingData stops the patient search while
' code fills the boxes, and two timers keep buttons enabled only while KundeID or txtID is
' non-zero.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Public Class frm_NyNota
    ''' <summary>
    ''' ID of the order row. Zero or less makes LagreOrdre add a new TSkjema row. After a save it
    ''' holds that row's ID, which cmdOK copies into Ordre.ID.
    ''' </summary>
    Public ID As Long
    ''' <summary>
    ''' Customer for the order. While it is zero, Load and Timer1 keep OK disabled. It is set from
    ''' outside the form or by the customer picker.
    ''' </summary>
    Public KundeID As Long
    ''' <summary>
    ''' Zero means no patient is chosen yet. In that case LagreOrdre looks up, or inserts, a Pasient
    ''' row from the Ref and name boxes.
    ''' </summary>
    Private PasientID As Long
    ''' <summary>
    ''' Set to true by edits in the patient boxes and cleared at the end of Load.
    ''' </summary>
    Private IsDirty As Boolean
    ''' <summary>
    ''' True while code itself writes txtPasRef or txtPasNavn. Their TextChanged handlers still call
    ''' HentPas, but HentPas then skips the query and does not reopen the grid.
    ''' </summary>
    Private GettingData As Boolean = False
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing without a save zeroes Ordre.ID, whereas cmdOK leaves the saved ID there.
        Ordre.ID = 0
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The save must run first so that ID holds the saved row's ID before it is copied to
        ' Ordre.ID. The Timebok flag is raised only when CheckIfIsLoaded reports true.
        LagreOrdre()
        Ordre.ID = ID
        If CheckIfIsLoaded("Timebok", True) = True Then bUpdateTimebok = True
        Me.Close()
    End Sub

    ''' <summary>
    ''' Works in a fixed order. The TSkjema row is updated first so that its ID and Jobbnr exist for
    ''' everything that follows. Next comes a Journal row for a new order, then copies of the
    ''' template Journal rows and their material lines. Finally ID takes the saved row's ID and
    ''' Skjema.OppTimebok is called with it.
    ''' </summary>
    Private Sub LagreOrdre()
        Dim i As Short
        Dim rs1 As Recordset, rs0 As Recordset, rs As Recordset, rs2 As Recordset, rs3 As Recordset, rs4 As Recordset
        Dim PasStr As String = ""
        rs4 = New Recordset
        ' The ID=0 filter opens an empty updatable keyset so that AddNew can append the new order.
        rs4.Open("Select * From TSkjema Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' WID and KID are written only when a new row is added.
        If ID <= 0 Then
            rs4.AddNew()
            rs4.Fields("WID").Value = Wkr.ID
            rs4.Fields("KID").Value = Val(KundeID)
        End If
        rs4.Fields("PasNavn").Value = BStr(txtPasNavn.Text)
        rs4.Fields("Arbeid").Value = BStr(txtArbBesk.Text)
        ' The patient lookup runs only when no patient was picked and at least one box has text.
        ' It matches Ref and Navn exactly together: an equal pair reuses the existing row,
        ' otherwise a new Pasient row is inserted. Quotes are doubled so a name containing an
        ' apostrophe stays inside the SQL literal.
        If ((PasientID = 0) And ((BStr(txtPasRef.Text) <> "") Or (BStr(txtPasNavn.Text) <> ""))) Then
            Dim rs5 As New Recordset
            rs5.Open("Select * From Pasient Where Ref='" & Replace(BStr(txtPasRef.Text), "'", "''") & "' And Navn='" & Replace(BStr(txtPasNavn.Text), "'", "''") & "'", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rs5.EOF = True Then
                rs5.AddNew()
                rs5.Fields("Ref").Value = BStr(txtPasRef.Text)
                rs5.Fields("Navn").Value = BStr(txtPasNavn.Text)
                rs5.Update()
            End If
            ' Read after Update, once the database has assigned a new row's ID.
            PasientID = BNum(rs5.Fields("ID").Value)
            rs5.Close()
        End If
        ' Builds the stored label as Ref, a space and the name. For example, Ref 123 with name
        ' Berg gives "123 Berg". A name alone gives " Berg", which the trim below reduces to
        ' "Berg".
        If Len(txtPasRef.Text) > 0 Then PasStr = BStr(txtPasRef.Text)
        If Len(txtPasNavn.Text) > 0 Then PasStr = PasStr & " " & BStr(txtPasNavn.Text)
        rs4.Fields("PasientID").Value = PasientID
        rs4.Fields("PasNavn").Value = BStr(LTrim(RTrim(PasStr)))
        ' StatusID comes from the ItemData of the selected combo item, which Set_cbo fills with
        ' OrdreStatus.StatusID.
        rs4.Fields("StatusID").Value = VB6.GetItemData(cboStatus, cboStatus.SelectedIndex)
        ' Innmeldt and Ferdig become DB null unless their input parses as a date. Innmeldt passes
        ' through dFormat, while Ferdig stores the text as it stands.
        If IsDate(cboInnmeldt.Value) = True Then
            rs4.Fields("Innmeldt").Value = dFormat((cboInnmeldt.Value))
        Else
            rs4.Fields("Innmeldt").Value = DBNull.Value
        End If
        If IsDate(txtFerdigTid.Text) = True Then
            rs4.Fields("Ferdig").Value = txtFerdigTid.Text
        Else
            rs4.Fields("Ferdig").Value = DBNull.Value
        End If
        ' txtTimebok is filled by the completion dialog opened from txtFerdig.
        rs4.Fields("Bok").Value = txtTimebok.Text
        ' Update must happen before the steps below, because they read this row's ID and Jobbnr.
        rs4.Update()
        ' For a new order the Journal row gets status "T", Fakturert -1 and zero amounts. Its
        ' Tekst adds the Ref only when one was typed.
        If ID <= 0 Then
            'Legger opp ny timebok hver gang en ny ordre legges inn.
            rs = New Recordset
            rs.Open("Select * From Journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockPessimistic)
            rs.AddNew()
            rs.Fields("Dato").Value = dFormat(Now)
            rs.Fields("Kode").Value = oKodeTSkjema
            rs.Fields("Status").Value = "T"
            rs.Fields("WID").Value = Wkr.ID
            rs.Fields("Fakturert").Value = -1
            rs.Fields("Hon").Value = 0
            rs.Fields("Pris").Value = 0
            rs.Fields("MvaSats").Value = 0
            rs.Fields("MvaBel").Value = 0
            If Len(txtPasRef.Text) > 0 Then
                rs.Fields("Tekst").Value = "Ordre nr. " & rs4.Fields("Jobbnr").Value & " - " & BStr(txtPasRef.Text)
            Else
                rs.Fields("Tekst").Value = "Ordre nr. " & rs4.Fields("Jobbnr").Value
            End If
            rs.Fields("KID").Value = BNum(KundeID)
            rs.Fields("Jobbnr").Value = rs4.Fields("Jobbnr").Value
            rs.Fields("TSkjemaID").Value = rs4.Fields("ID").Value
            rs.Update()
            rs.Close()
        End If
        ' txtID holds the standard order picked in lstArbeid or GridPros. When it is positive, its
        ' Journal rows with code oKodeVare are copied to this order, whether the order is new or
        ' edited.
        If BNum(txtID.Text) > 0 Then
            '--- ny kode 06.08.2006
            'Legger opp ny timebok for nye ordre med kode 1100-10
            rs0 = New Recordset
            rs0.Open("Select * From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & txtID.Text, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rs0.EOF = False Then 'Dvs. om den skulle vært non-stand ordre
                Do While rs0.EOF = False
                    'Legger opp ny timebok hver gang en ny ordre legges inn.
                    rs1 = New Recordset
                    ' Fresh empty keysets are opened for each template row, to receive the copied
                    ' Journal row and its material lines.
                    rs1.Open("Select * From Journal Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    rs2 = New Recordset
                    rs2.Open("Select * From JournalMatr Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    rs1.AddNew()
                    ' Copies column by column by index; both recordsets come from Select * on
                    ' Journal, so their columns line up. ID is skipped so the database assigns a
                    ' new one. KID, WID, TSkjemaID and JobbNr point to this order and user, and
                    ' FaktID and Fakturert start at zero. Dato takes the current time and MvaSats
                    ' takes Firm.MvaSats.
                    For i = 0 To rs0.Fields.Count - 1
                        If rs0.Fields(i).Name <> "ID" Then
                            If rs0.Fields(i).Name = "KID" Then
                                rs1.Fields("KID").Value = KundeID
                            ElseIf rs0.Fields(i).Name = "WID" Then
                                rs1.Fields("WID").Value = Wkr.ID
                            ElseIf rs0.Fields(i).Name = "TSkjemaID" Then
                                rs1.Fields("TSkjemaID").Value = rs4.Fields("ID").Value
                            ElseIf rs0.Fields(i).Name = "FaktID" Then
                                rs1.Fields("FaktID").Value = 0
                            ElseIf rs0.Fields(i).Name = "Fakturert" Then
                                rs1.Fields("Fakturert").Value = 0
                            ElseIf rs0.Fields(i).Name = "JobbNr" Then
                                rs1.Fields("JobbNr").Value = rs4.Fields("Jobbnr").Value
                            ElseIf rs0.Fields(i).Name = "Dato" Then
                                rs1.Fields(i).Value = dFormat(Now)
                            ElseIf rs0.Fields(i).Name = "MvaSats" Then
                                rs1.Fields(i).Value = Firm.MvaSats
                            Else
                                rs1.Fields(i).Value = rs0.Fields(i).Value
                            End If
                        End If
                    Next
                    ' Must be saved before the loop below reads rs1's ID as the LinkID of the
                    ' copied material lines.
                    rs1.Update()
                    rs = New Recordset
                    ' The template's material lines are the JournalMatr rows whose LinkID equals
                    ' the template Journal row's ID.
                    rs.Open("Select * From JournalMatr Where LinkID=" & rs0.Fields("ID").Value, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    Do While rs.EOF = False
                        rs2.AddNew()
                        ' Uses the same copy pattern. LinkID is pointed at the new Journal row and
                        ' Rabatt is reset to zero. Batch and BatchID come from GetOpenBatch and
                        ' GetOpenBatchID for the line's MatrID instead of from the template.
                        For i = 0 To rs.Fields.Count - 1
                            If rs.Fields(i).Name <> "ID" Then
                                If rs.Fields(i).Name = "KID" Then
                                    rs2.Fields("KID").Value = KundeID
                                ElseIf rs.Fields(i).Name = "WID" Then
                                    rs2.Fields("WID").Value = Wkr.ID
                                ElseIf rs.Fields(i).Name = "TSkjemaID" Then
                                    rs2.Fields("TSkjemaID").Value = rs4.Fields("ID").Value
                                ElseIf rs.Fields(i).Name = "LinkID" Then
                                    rs2.Fields("LinkID").Value = rs1.Fields("ID").Value
                                ElseIf rs.Fields(i).Name = "Dato" Then
                                    rs2.Fields(i).Value = dFormat(Now)
                                ElseIf rs.Fields(i).Name = "Rabatt" Then
                                    rs2.Fields(i).Value = 0
                                ElseIf rs.Fields(i).Name = "Batch" Then
                                    rs2.Fields(i).Value = GetOpenBatch(rs.Fields("MatrID").Value)
                                ElseIf rs.Fields(i).Name = "BatchID" Then
                                    rs2.Fields(i).Value = GetOpenBatchID(rs.Fields("MatrID").Value)
                                Else
                                    rs2.Fields(i).Value = rs.Fields(i).Value
                                End If
                            End If
                        Next
                        rs2.Update()
                        rs.MoveNext()
                    Loop
                    ' These recordsets are closed for each template row, because the next
                    ' iteration opens new ones.
                    rs.Close()
                    rs2.Close()
                    rs1.Close()
                    rs0.MoveNext()
                Loop
            End If
            rs0.Close()
        End If
        ' From here on ID refers to the saved row, whether it was new or edited.
        ID = rs4.Fields("ID").Value
        rs4.Close()
        Skjema.OppTimebok(ID)
    End Sub

    ''' <summary>
    ''' Fills the customer boxes from the Kontakt row with ID KundeID. Nothing changes when no row
    ''' matches. Each optional column is copied only when it is not null, and the place name is
    ''' looked up from Post through FinnPostSted.
    ''' </summary>
    Private Sub HentKunde()
        Dim rs As Recordset
        rs = New Recordset
        rs.Open("Select * From Kontakt Where ID=" & KundeID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If rs.EOF = False Then
            txtKNr.Text = rs.Fields("KundeNr").Value
            txtKundenr.Text = rs.Fields("KundeNr").Value
            If IsDBNull(rs.Fields("Firma").Value) = False Then txtNavn.Text = rs.Fields("Firma").Value
            If IsDBNull(rs.Fields("Adr1").Value) = False Then txtAdr1.Text = rs.Fields("Adr1").Value
            If IsDBNull(rs.Fields("Post").Value) = False Then txtPost.Text = rs.Fields("Post").Value
            If IsDBNull(rs.Fields("Post").Value) = False Then txtSted.Text = FinnPostSted(rs.Fields("Post").Value)
        End If
    End Sub

    ''' <summary>
    ''' The picker leaves its choice in Kunde.ID. It is reset to zero after use so that a later run
    ''' of this handler does not reuse a stale value.
    ''' </summary>
    Private Sub txtKNr_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKNr.ButtonClick
        Dim frmKunde As New frm_HentKunde
        frmKunde.Owner = Me
        frmKunde.ShowDialog()
        If Kunde.ID > 0 Then
            KundeID = Kunde.ID
            HentKunde()
            Kunde.ID = 0
        End If

    End Sub

    ''' <summary>
    ''' Polls KundeID so OK becomes enabled as soon as a customer is set.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If KundeID = 0 Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True

        End If
    End Sub
    ''' <summary>
    ''' Loads statuses with StatusID below 6, in StatusID order, and keeps each StatusID as item
    ''' data. The first item is preselected.
    ''' </summary>
    Private Sub Set_cbo()
        Dim rs As New Recordset
        rs.Open("Select * From OrdreStatus Where StatusID < 6 Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        cboStatus.Items.Clear()
        Do While rs.EOF = False
            cboStatus.Items.Add(New VB6.ListBoxItem(rs.Fields("Status").Value, rs.Fields("StatusID").Value))
            rs.MoveNext()
        Loop
        rs.Close()
        cboStatus.SelectedIndex = 0
    End Sub
    Private Sub frm_NyNota_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The lists are filled before the customer is read. When KundeID is zero, OK is disabled
        ' and no customer lookup is done.
        Set_cbo()
        Set_StdListe()
        If KundeID = 0 Then cmdOK.Enabled = False Else HentKunde()
        IsDirty = False
    End Sub

    ''' <summary>
    ''' Fills two views of the standard orders (StandardOrdre not zero). lstArbeid starts with a
    ''' prompt item whose data is 0, then one item per order; JobbNr is padded to six characters so
    ''' descriptions line up. For example, JobbNr 42 becomes "42    " followed by a space and the
    ''' work text. GridPros is bound through ConStr and sorted by Prioritet.
    ''' </summary>
    Private Sub Set_StdListe()
        Dim rs As New Recordset
        rs.Open("SELECT TSkjema.ID, TSkjema.JobbNr, TSkjema.Arbeid FROM TSkjema WHERE (((TSkjema.StandardOrdre)<>0));", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        lstArbeid.Items.Clear()
        lstArbeid.Items.Add(New VB6.ListBoxItem("<Velg standardordre om dette benyttes>", 0))
        If rs.EOF = False Then
            Do While rs.EOF = False
                lstArbeid.Items.Add(New VB6.ListBoxItem(Strings.Left(rs.Fields("JobbNr").Value & "      ", 6) & " " & rs.Fields("Arbeid").Value, rs.Fields("ID").Value))
                rs.MoveNext()
            Loop
            rs.Close()
        End If
        ' Selecting the prompt item sets txtID to 0 through the SelectedIndexChanged handler,
        ' which disables cmdNonStandard.
        lstArbeid.SelectedIndex = 0
        GridPros.DatabaseName = ConStr
        GridPros.RecordSource = "SELECT ID, JobbNr, Arbeid FROM TSkjema WHERE StandardOrdre<>0 Order By Prioritet"
        GridPros.HoldFields()
        GridPros.Rebind()
    End Sub

    Private Sub lstArbeid_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstArbeid.SelectedIndexChanged
        ' Copies the chosen item's ID to txtID, which LagreOrdre later uses as the template, and
        ' shows that order's work text.
        txtID.Text = VB6.GetItemData(lstArbeid, lstArbeid.SelectedIndex)
        If BNum(txtID.Text) > 0 Then
            Dim rs As New Recordset
            rs.Open("Select ID, Arbeid From TSkjema Where ID=" & txtID.Text, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then
                txtArbBesk.Text = BStr(rs.Fields("Arbeid").Value)
            Else
                txtArbBesk.Text = ""
            End If
            rs.Close()
            cmdNonStandard.Enabled = True
        Else
            txtArbBesk.Text = ""
            cmdNonStandard.Enabled = False
        End If
    End Sub

    Private Sub txtKlokke_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKlokke.ButtonClick
    End Sub

    ''' <summary>
    ''' Reads Ferdig_Dato and Ferdig_Timebok after the dialog closes, and treats a midnight zero
    ''' date as no choice. txtFerdigTid keeps the raw value that LagreOrdre reads, while txtFerdig
    ''' shows the proper-cased weekday plus the long date and short time.
    ''' </summary>
    Private Sub txtFerdig_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFerdig.ButtonClick
        Dim frm As New frm_VelgFerdig
        frm.ShowDialog()
        If Ferdig_Dato <> CDate("00:00:00") Then txtFerdigTid.Text = Ferdig_Dato
        If Ferdig_Timebok <> 0 Then txtTimebok.Text = Ferdig_Timebok
        If Ferdig_Dato <> CDate("00:00:00") Then txtFerdig.Text = StrConv(Format(Ferdig_Dato, "dddd"), VbStrConv.ProperCase) & " " & Format(Ferdig_Dato, "Long Date") & " " & Format(Ferdig_Dato, "Short Time")

    End Sub

    Private Sub txtPasNavn_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.ButtonClick
        ' The search dialog returns its choice in SokPasID. GettingData is held around the box
        ' writes so HentPas does not search again, and SokPasID is reset afterwards.
        Dim frmPas As New frm_PasientSok
        frmPas.ShowDialog()
        If SokPasID > 0 Then
            Dim rs As New Recordset
            rs.Open("Select ID,Ref,Navn From Pasient Where ID=" & SokPasID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            GettingData = True
            If rs.EOF = False Then
                txtPasRef.Text = IIf(IsDBNull(rs.Fields("Ref").Value) = True, "", rs.Fields("Ref").Value)
                txtPasNavn.Text = IIf(IsDBNull(rs.Fields("Navn").Value) = True, "", rs.Fields("Navn").Value)
                PasientID = SokPasID
            Else
                txtPasRef.Text = ""
                txtPasNavn.Text = ""
                PasientID = 0
            End If
            SokPasID = 0
            GettingData = False
        End If

    End Sub

    Private Sub txtPasNavn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPasNavn.KeyDown
        Try
            ' Down moves focus into the suggestion grid.
            If e.KeyValue = Keys.Down Then
                If GridPas.Visible = True Then
                    GridPas.Focus()
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    Private Sub txtPasNavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.LostFocus
    End Sub

    Private Sub txtPasNavn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.TextChanged
        ' Every keystroke reruns the patient search.
        IsDirty = True
        HentPas()
    End Sub

    ''' <summary>
    ''' After confirmation, clears the standard flag and priority of the order in txtID. It then
    ''' renumbers the remaining standard orders from 1 upwards in their current order, so priorities
    ''' 1, 2, 4 become 1, 2, 3. It waits one second before reading them back, then reloads the combo
    ''' and both lists.
    ''' </summary>
    Private Sub cmdNonStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNonStandard.Click
        Dim i As Integer = 1
        If MessageBox.Show("Ønsker du å ta bort denne Ordre som standardordre?", "Standardordre", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
            LabCon.Execute("Update TSkjema Set StandardOrdre=0,Prioritet=0 Where ID=" & txtID.Text)
            System.Threading.Thread.Sleep(1000)
            Dim rs As New Recordset
            rs.Open("SELECT ID,Prioritet FROM TSkjema WHERE StandardOrdre<>0 Order By Prioritet", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            Do While rs.EOF = False
                rs.Fields("Prioritet").Value = i
                rs.Update()
                i += 1
                rs.MoveNext()
            Loop
            Set_cbo()
            Set_StdListe()
        End If
    End Sub
    '---------------------------------- START
    Private Sub HentPas()
        ' Builds a prefix search from whichever boxes have text. For example, Ref 12 with an empty
        ' name queries Ref Like '12%'. When both boxes are empty, the ID=0 query returns no rows,
        ' which hides the grid.
        Dim Sqlstr As String
        Sqlstr = "Select * From Pasient Where ID=0"
        ' Skipped entirely while code is filling the boxes, so a selection does not reopen the
        ' grid.
        If GettingData = False Then
            Dim rs2 As New Recordset
            If Len(BStr(txtPasRef.Text)) > 0 And Len(BStr(txtPasNavn.Text)) = 0 Then
                Sqlstr = "SELECT ID, Ref, Navn FROM Pasient WHERE (Ref Like '" & Replace(BStr(txtPasRef.Text), "'", "''") & "%') ORDER BY Ref, Navn"
            ElseIf Len(BStr(txtPasRef.Text)) = 0 And Len(BStr(txtPasNavn.Text)) > 0 Then
                Sqlstr = "SELECT ID, Ref, Navn FROM Pasient WHERE (Navn Like '" & Replace(BStr(txtPasNavn.Text), "'", "''") & "%') ORDER BY Ref, Navn"
            ElseIf Len(BStr(txtPasRef.Text)) > 0 And Len(BStr(txtPasNavn.Text)) > 0 Then
                Sqlstr = "SELECT ID, Ref, Navn FROM Pasient WHERE (Ref Like '" & Replace(BStr(txtPasRef.Text), "'", "''") & "%') AND (Navn Like '" & Replace(BStr(txtPasNavn.Text), "'", "''") & "%') ORDER BY Ref, Navn"

            ElseIf Len(BStr(txtPasRef.Text)) = 0 And Len(BStr(txtPasNavn.Text)) = 0 Then
                Sqlstr = "Select * From Pasient Where ID=0"
            End If
            Try
                rs2 = New Recordset
                rs2.Open(Sqlstr, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs2.EOF = False Then
                    GridPas.Visible = True
                    GroupBox4.Height = 128
                    Dim da As New OleDb.OleDbDataAdapter
                    Dim ds As New DataSet
                    ' OleDbDataAdapter.Fill copies the open ADO recordset into a DataTable named
                    ' "result", which the grid binds to. The box grows to 128 to show the grid.
                    da.Fill(ds, rs2, "result")
                    GridPas.DataSource = ds.Tables("result")
                Else
                    GridPas.Visible = False
                    GroupBox4.Height = 50
                    GridPas.DataSource = ""
                    ' With no match the chosen patient is dropped, so LagreOrdre looks it up or
                    ' inserts it again from the boxes.
                    PasientID = 0
                End If
                ' Errors from the query or the binding are ignored, leaving the grid as it was.
                If rs2.State = ObjectStateEnum.adStateOpen Then rs2.Close()
            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub txtPasRef_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPasRef.KeyDown
        Try
            ' Down moves focus from the Ref box into the suggestion grid, as in the name box.
            If e.KeyValue = Keys.Down Then
                If GridPas.Visible = True Then
                    GridPas.Focus()
                End If
            End If
        Catch ex As Exception

        End Try
    End Sub

    Private Sub txtPasRef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasRef.TextChanged
        IsDirty = True
        ' Every keystroke reruns the patient search.
        HentPas()
    End Sub

    Private Sub GridPas_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPas.Click
        ' GettingData blocks the re-query that the box writes would trigger. Cells 0, 1 and 2 are
        ' ID, Ref and Navn, in the order of the SELECT in HentPas. If several rows are selected,
        ' the last one wins.
        GettingData = True
        Dim sel As Janus.Windows.GridEX.GridEXSelectedItem
        For Each sel In GridPas.SelectedItems
            PasientID = BNum(sel.GetRow.Cells(0).Value)
            txtPasRef.Text = BStr(sel.GetRow.Cells(1).Value)
            txtPasNavn.Text = BStr(sel.GetRow.Cells(2).Value)
        Next
        GridPas.Visible = False
        GroupBox4.Height = 50
        GettingData = False
    End Sub

    Private Sub GridPas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPas.KeyDown
        Try
            ' Enter takes the selected row; Escape clears the patient.
            If e.KeyValue = Keys.Enter Then
                GettingData = True
                Dim sel As Janus.Windows.GridEX.GridEXSelectedItem
                For Each sel In GridPas.SelectedItems
                    PasientID = BNum(sel.GetRow.Cells(0).Value)
                    txtPasRef.Text = BStr(sel.GetRow.Cells(1).Value)
                    txtPasNavn.Text = BStr(sel.GetRow.Cells(2).Value)
                Next
                GridPas.Visible = False
                GroupBox4.Height = 50
                GettingData = False
            ElseIf e.KeyValue = Keys.Escape Then
                ' Escape clears both boxes and the patient, then hides the grid.
                PasientID = 0
                txtPasRef.Text = ""
                txtPasNavn.Text = ""
                GridPas.Visible = False
                GroupBox4.Height = 50
                GettingData = False
            End If
        Catch ex As Exception
            ' On any error the grid is hidden and GettingData is reset so that searching resumes.
            GridPas.Visible = False
            GroupBox4.Height = 50
            GettingData = False
        End Try
    End Sub
    '------------------------------- STOPP
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Uses the grid row number as the priority. The current row and the row above swap values,
        ' so row 3 gets Prioritet 2 and row 2 gets 3. Column 1 of the row data supplies the
        ' TSkjema ID. The grid is rebound and the selection follows the moved row. The first row
        ' cannot move up.
        Dim mID As Integer
        Dim mID2 As Integer
        Dim mValue As GridEX20.JSRowData
        mID = GridPros.Row
        mID2 = mID - 1
        If mID2 < 1 Then
            Exit Sub
        Else
            mValue = GridPros.GetRowData(mID)
            LabCon.Execute("Update TSkjema Set Prioritet=" & mID2 & "Where ID=" & mValue.Value(1))
            mValue = GridPros.GetRowData(mID - 1)
            LabCon.Execute("Update TSkjema Set Prioritet=" & mID & "Where ID=" & mValue.Value(1))
            GridPros.HoldFields()
            GridPros.Rebind()
            GridPros.Row = mID2
        End If
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' Mirrors btnUp with the row below. The last row, where Row equals RowCount, cannot move
        ' down.
        Dim mID As Integer
        Dim mID2 As Integer
        Dim mValue As GridEX20.JSRowData
        mID = GridPros.Row
        mID2 = mID + 1
        If mID2 > GridPros.RowCount Then
            Exit Sub
        Else
            mValue = GridPros.GetRowData(mID)
            LabCon.Execute("Update TSkjema Set Prioritet=" & mID2 & "Where ID=" & mValue.Value(1))
            mValue = GridPros.GetRowData(mID + 1)
            LabCon.Execute("Update TSkjema Set Prioritet=" & mID & "Where ID=" & mValue.Value(1))
            GridPros.HoldFields()
            GridPros.Rebind()
            GridPros.Row = mID2
        End If
    End Sub

    Private Sub GridPros_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridPros.ClickEvent
        ' Errors are skipped here because of On Error Resume Next. The clicked row's ID goes to
        ' txtID and its work text is shown. The arrow buttons are then enabled by position: the
        ' first row can only move down, the last row only up. Timer2 enables both arrows again on
        ' its next tick while txtID is non-zero.
        On Error Resume Next
        Dim mValue As GridEX20.JSRowData
        btnUp.Enabled = False
        btnDown.Enabled = False
        If GridPros.RowCount > 0 Then
            mValue = GridPros.GetRowData(GridPros.Row)
            txtID.Text = mValue.Value(1)
            If BNum(txtID.Text) > 0 Then
                Dim rs As New Recordset
                rs.Open("Select ID, Arbeid From TSkjema Where ID=" & txtID.Text, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs.EOF = False Then
                    txtArbBesk.Text = BStr(rs.Fields("Arbeid").Value)
                Else
                    txtArbBesk.Text = ""
                End If
                rs.Close()
                cmdNonStandard.Enabled = True
            Else
                txtArbBesk.Text = ""
                cmdNonStandard.Enabled = False
            End If
            If GridPros.Row = 1 Then
                btnDown.Enabled = True
            ElseIf GridPros.Row = GridPros.RowCount Then
                btnUp.Enabled = True
            Else
                btnUp.Enabled = True : btnDown.Enabled = True
            End If
        Else
            ' With no rows, txtID is reset so Timer2 disables the arrows.
            txtID.Text = 0
        End If
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Polls txtID: both arrows are enabled only while a standard order is selected.
        If BNum(txtID.Text) = 0 Then
            btnUp.Enabled = False
            btnDown.Enabled = False
        Else
            btnUp.Enabled = True
            btnDown.Enabled = True
        End If
    End Sub
End Class
