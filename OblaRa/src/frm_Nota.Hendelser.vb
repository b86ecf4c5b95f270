' Event handlers for an order form that lists products (GridP), materials (GridM) and deviations
' (GridA), and that picks a patient and a finish time. A click on a grid row copies that row's ID
' into a textbox (txtPID, txtMID or txtAID), where 0 means nothing is chosen. The buttons read
' that textbox, then open a dialog or delete rows through LabCon. Afterwards they rebind the
' affected grids, usually reset the textbox to 0 and call Summer. Field edits only set IsDirty,
' except txtFerdig, which writes Ferdig and Ut to rsNota at once. The patient textboxes run
' HentPasListe on each change, and GettingData stops code-driven text changes from starting a new
' search.
Imports ADODB
Imports GridEX20


Partial Public Class frm_Nota
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Deletes the deviation whose ID GridA_ClickEvent put into txtAID. txtAID goes back to 0
    ''' whether or not the user confirms, so a deviation must be clicked again before the next
    ''' action.
    ''' </summary>
    Private Sub cmdADelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdADelete.Click
        '! Delete

        If CDbl(txtAID.Text) > 0 Then
            ' Button2 (No) is the default, so pressing Enter does not delete.
            If (MessageBox.Show("Skal valgt avvik slettes fra ordre?", "Slett avvik?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes) Then
                ' CLng turns the textbox into a number before it goes into the SQL text.
                LabCon.Execute("Delete From Avvik Where ID=" & CLng(txtAID.Text))

                ' HoldFields then Rebind is the pair used after every database change in this file
                ' to reload a grid.
                GridA.HoldFields()
                GridA.Rebind()
            End If
            txtAID.Text = 0
        Else
            MessageBox.Show("Velg avvik for sletting!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' Prints the card for the chosen deviation, passing both the deviation ID and this order's ID.
    ''' Unlike the other actions, it leaves txtAID as it is.
    ''' </summary>
    Private Sub cmdAPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAPrint.Click


        If CDbl(txtAID.Text) > 0 Then

            Cursor.Current = Cursors.WaitCursor
            Rpt.AvviksKort(CLng(txtAID.Text), ID)
            Cursor.Current = Cursors.Default
        Else
            MessageBox.Show("Velg avvik for utskrift!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' frm_HentKunde gives its result through the shared Kunde.ID once the modal dialog closes.
    ''' Only a positive ID changes the customer, reloads it through HentKunde and marks the form
    ''' dirty.
    ''' </summary>
    Private Sub txtKNr_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKNr.ButtonClick
        Dim frm As New frm_HentKunde
        frm.Owner = Me
        frm.ShowDialog()
        If Kunde.ID > 0 Then
            KID = Kunde.ID
            HentKunde(KID)
            IsDirty = True
        End If
    End Sub

    Private Sub txtKNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKNr.Leave
    End Sub

    ''' <summary>
    ''' A new material is opened with ID 0. Both grids and the totals are refreshed afterwards,
    ''' because the dialog may have written rows.
    ''' </summary>
    Private Sub cmdMNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMNew.Click
        Dim frm As New frm_MatEndre
        frm.ID = 0
        frm.ShowDialog()


        GridM.HoldFields()
        GridM.Rebind()

        GridP.HoldFields()
        GridP.Rebind()

        Call Summer()
    End Sub

    Private Sub txtRef_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRef.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Fills GridPas with patients whose Ref and/or Navn start with the typed text. Each non-empty
    ''' field adds a LIKE prefix condition, with single quotes doubled. For example, Ref "12" with
    ''' Navn empty gives Ref Like '12%'. When both fields are empty, the query asks for ID=0, finds
    ''' no rows, hides the list and clears PasientID. While GettingData is True, nothing is queried.
    ''' </summary>
    Private Sub HentPasListe()
        Dim rsP As Recordset
        Dim SQL As String
        SQL = "Select * From Pasient Where ID=0"

        If Not GettingData Then

            rsP = New Recordset
            If Len(BStr(txtPasRef.Text)) > 0 And Len(BStr(txtPasNavn.Text)) = 0 Then
                SQL = "SELECT ID, Ref, Navn FROM Pasient WHERE (Ref Like '" & Replace(BStr(txtPasRef.Text), "'", "''") & "%') ORDER BY Ref, Navn"
            ElseIf Len(BStr(txtPasRef.Text)) = 0 And Len(BStr(txtPasNavn.Text)) > 0 Then
                SQL = "SELECT ID, Ref, Navn FROM Pasient WHERE (Navn Like '" & Replace(BStr(txtPasNavn.Text), "'", "''") & "%') ORDER BY Ref, Navn"
            ElseIf Len(BStr(txtPasRef.Text)) > 0 And Len(BStr(txtPasNavn.Text)) > 0 Then
                SQL = "SELECT ID, Ref, Navn FROM Pasient WHERE (Ref Like '" & Replace(BStr(txtPasRef.Text), "'", "''") & "%') AND (Navn Like '" & Replace(BStr(txtPasNavn.Text), "'", "''") & "%') ORDER BY Ref, Navn"
            ElseIf Len(BStr(txtPasRef.Text)) = 0 And Len(BStr(txtPasNavn.Text)) = 0 Then
                SQL = "Select * From Pasient Where ID=0"
            End If

            ' Any error in the query or the fill is caught and ignored, which leaves GridPas as it
            ' was. Finally closes the recordset only if it is open.
            Try
                rsP = New Recordset
                rsP.Open(SQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)


                If rsP.EOF = False Then
                    GridPas.Visible = True
                    Dim dataadapter = New OleDb.OleDbDataAdapter()
                    Dim dataset = New Data.DataSet()

                    ' OleDbDataAdapter.Fill copies the ADO rows into a DataTable named "result".
                    ' The grid keeps its data after the recordset is closed in Finally.
                    dataadapter.Fill(dataset, rsP, "result")
                    GridPas.DataSource = dataset.Tables("result")
                Else
                    GridPas.Visible = False
                    GridPas.DataSource = ""
                    ' With no match, the chosen patient is cleared, so PasientID never points at a
                    ' patient the fields no longer describe.
                    PasientID = 0
                End If


            Catch ex As Exception
            Finally
                If Not rsP Is Nothing AndAlso rsP.State = ObjectStateEnum.adStateOpen Then rsP.Close()
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Takes the chosen match list row. Cells 0, 1 and 2 are ID, Ref and Navn, in the order of the
    ''' SELECT in HentPasListe. GettingData is set while the textboxes are filled, so their
    ''' TextChanged handlers do not search again. If several rows are selected, the last one wins.
    ''' </summary>
    Private Sub GridPas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridPas.Click
        GettingData = True

        Dim oRow As Janus.Windows.GridEX.GridEXSelectedItem

        For Each oRow In GridPas.SelectedItems

            PasientID = BNum(oRow.GetRow.Cells(0).Value)

            txtPasRef.Text = BStr(oRow.GetRow.Cells(1).Value)
            txtPasNavn.Text = BStr(oRow.GetRow.Cells(2).Value)
        Next

        GridPas.Visible = False
        GettingData = False


    End Sub

    ''' <summary>
    ''' This one handler serves both patient textboxes.
    ''' </summary>
    Private Sub txtPasRef_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPasRef.KeyDown, txtPasNavn.KeyDown
        Try
            ' Down moves focus into the visible match list.
            If e.KeyValue = Keys.Down Then
                If GridPas.Visible = True Then
                    GridPas.Focus()
                End If
            End If
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Every change, including each keystroke, runs a new database search.
    ''' </summary>
    Private Sub txtPasRef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasRef.TextChanged
        IsDirty = True
        HentPasListe()
    End Sub

    ''' <summary>
    ''' Adds materials to the chosen product: the product ID from txtPID is passed as LinkID
    ''' together with the order and customer IDs. LID keeps the product ID, because txtPID is reset
    ''' before the product editor is opened without waiting (Show, not ShowDialog).
    ''' </summary>
    Private Sub UiButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiButton3.Click
        If BNum(txtPID.Text) > 0 Then

            Dim LID As Long
            LID = CLng(txtPID.Text)

            Dim frmMat As New frm_MatVelg
            frmMat.ID = 0
            frmMat.TSkjemaID = ID
            frmMat.LinkID = LID
            frmMat.KundeID = KID
            frmMat.VareID = 0
            frmMat.ShowDialog()

            GridP.HoldFields()
            GridP.Rebind()

            GridM.HoldFields()
            GridM.Rebind()

            txtPID.Text = 0


            Dim frm As New frm_ProduktNotaEndre
            frm.ID = CInt(LID)
            frm.isAutoLoad = True
            Try
                ' Any error from opening the product editor is caught and ignored, and the totals
                ' are still refreshed.
                frm.Show()
            Catch ex As Exception

            End Try

            Call Summer()

        End If
    End Sub


    ''' <summary>
    ''' Enter takes the same path as GridPas_Click. Escape clears the patient and its fields. Any
    ''' error hides the list and turns GettingData off, so the textboxes go back to searching.
    ''' </summary>
    Private Sub GridPas_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles GridPas.KeyDown
        Try
            ' Enter takes the patient. Escape clears the pick.
            If e.KeyValue = Keys.Enter Then
                GettingData = True

                Dim oRow As Janus.Windows.GridEX.GridEXSelectedItem
                For Each oRow In GridPas.SelectedItems

                    PasientID = BNum(oRow.GetRow.Cells(0).Value)
                    txtPasRef.Text = BStr(oRow.GetRow.Cells(1).Value)
                    txtPasNavn.Text = BStr(oRow.GetRow.Cells(2).Value)

                Next
                GridPas.Visible = False
                GettingData = False
            ElseIf e.KeyValue = Keys.Escape Then
                PasientID = 0
                ' GettingData is still False here, so clearing the fields reruns HentPasListe,
                ' which finds both fields empty and keeps the list hidden.
                txtPasRef.Text = ""
                txtPasNavn.Text = ""
                GridPas.Visible = False
                GettingData = False
            End If
        Catch ex As Exception
            GridPas.Visible = False
            GettingData = False
        End Try

    End Sub

    Private Sub cboProvet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        IsDirty = True
    End Sub

    Private Sub txtFarge_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFarge.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtKommentar_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKommentar.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtVedlegg_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVedlegg.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' With On Error Resume Next, a click that yields no row data leaves txtAID with its earlier
    ''' value.
    ''' </summary>
    Private Sub GridA_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridA.ClickEvent
        On Error Resume Next
        Dim jsr As JSRowData
        jsr = GridA.GetRowData(GridA.Row)
        txtAID.Text = jsr.Value(1)
    End Sub

    Private Sub GridM_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridM.ClickEvent
        On Error Resume Next
        Dim jsr As JSRowData
        jsr = GridM.GetRowData(GridM.Row)
        txtMID.Text = jsr.Value(1)
        ' Column 10 holds the product the material belongs to. GridM_DblClick uses it to open that
        ' product.
        txtMLinkID.Text = jsr.Value(10)
    End Sub

    ''' <summary>
    ''' Edits the double-clicked material in a modal dialog. If the material is linked to a product,
    ''' it then opens that product's editor without waiting. In read-only mode nothing is edited,
    ''' but txtMID is still reset and Summer still runs.
    ''' </summary>
    Private Sub GridM_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridM.DblClick
        Dim jsr As JSRowData
        Dim frmMat As New frm_MatEndre

        On Error Resume Next

        If IsReadOnly = False Then
            jsr = GridM.GetRowData(GridM.Row)
            txtMID.Text = jsr.Value(1)
            txtMLinkID.Text = jsr.Value(10)

            frmMat.ID = CLng(txtMID.Text)
            frmMat.ShowDialog()

            If BNum(txtMLinkID.Text) > 0 Then
                Dim LID As Long
                LID = CLng(txtMLinkID.Text)

                Dim frm As New frm_ProduktNotaEndre
                frm.ID = CInt(LID)
                frm.isAutoLoad = True
                frm.KID = KID
                frm.Show()
            End If

            GridM.HoldFields()
            GridM.Rebind()

            GridP.HoldFields()
            GridP.Rebind()

        End If
        txtMID.Text = 0

        Call Summer()
    End Sub

    Private Sub GridP_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridP.ClickEvent
        On Error Resume Next

        Dim jsr As JSRowData
        jsr = GridP.GetRowData(GridP.Row)
        txtPID.Text = jsr.Value(1)

    End Sub

    ''' <summary>
    ''' Opens the double-clicked product modally, then refreshes both grids and the totals. In
    ''' read-only mode, only txtPID is reset.
    ''' </summary>
    Private Sub GridP_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridP.DblClick
        On Error Resume Next
        Dim jsr As JSRowData
        Dim frm As New frm_ProduktNotaEndre

        If IsReadOnly = False Then
            jsr = GridP.GetRowData(GridP.Row)
            txtPID.Text = jsr.Value(1)

            frm.ID = CInt(txtPID.Text)
            frm.ShowDialog()

            GridP.HoldFields()
            GridP.Rebind()

            GridM.HoldFields()
            GridM.Rebind()

            Call Summer()
        End If
        ' txtPID is reset in both modes.
        txtPID.Text = 0


    End Sub

    ''' <summary>
    ''' The product picker gets this order's ID and the customer ID, and both grids are reloaded
    ''' afterwards.
    ''' </summary>
    Private Sub cmdPNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPNew.Click
        Dim f As New frm_ProduktVelg

        f.TSkjemaID = ID
        f.KundeID = KID
        f.ShowDialog()

        GridP.HoldFields()
        GridP.Rebind()
        GridM.HoldFields()
        GridM.Rebind()

        txtPID.Text = 0
        Summer()
    End Sub

    Private Sub cmdPDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPDelete.Click
        If CDbl(txtPID.Text) > 0 Then
            If MessageBox.Show("Skal valgt produkt slettes fra ordre?", "Slett produkt?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The product row and every material linked to it (JournalMatr.LinkID) are deleted
                ' in one transaction, so materials are not left without their product.
                LabCon.BeginTrans()
                LabCon.Execute("Delete From Journal Where ID=" & CLng(txtPID.Text))
                LabCon.Execute("Delete From JournalMatr Where LinkID=" & CLng(txtPID.Text))
                LabCon.CommitTrans()

                GridP.HoldFields()
                GridP.Rebind()
                GridM.HoldFields()
                GridM.Rebind()
            End If

            txtPID.Text = 0
            Summer()
        End If
    End Sub

    ''' <summary>
    ''' Converts the ID text implicitly when it is assigned to f.ID.
    ''' </summary>
    Private Sub cmdPEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPEdit.Click
        If CDbl(txtPID.Text) > 0 Then
            Dim f As New frm_ProduktNotaEndre
            f.ID = txtPID.Text
            f.ShowDialog()

            GridP.HoldFields()
            GridP.Rebind()
            GridM.HoldFields()
            GridM.Rebind()

            txtPID.Text = 0
            Summer()
        End If
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only GridM is reloaded after a material edit, but Summer recalculates the totals.
    ''' </summary>
    Private Sub cmdMEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMEdit.Click
        'Endre platemateriale
        If CDbl(txtMID.Text) > 0 Then
            Dim f As New frm_MatEndre
            f.ID = txtMID.Text
            f.ShowDialog()

            GridM.HoldFields()
            GridM.Rebind()
            Summer()
        End If
    End Sub

    ''' <summary>
    ''' Deletes just the single material row. Its product stays.
    ''' </summary>
    Private Sub cmdMDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMDelete.Click
        'Slett plate eller tipp
        If CDbl(txtMID.Text) > 0 Then
            If MessageBox.Show("Skal valgt materiale slettes fra ordre?", "Slett produkt?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                LabCon.Execute("Delete From JournalMatr Where ID=" & CLng(txtMID.Text))

                GridP.HoldFields()
                GridP.Rebind()
                GridM.HoldFields()
                GridM.Rebind()
            End If

            txtMID.Text = 0
            Summer()
        End If

    End Sub

    ''' <summary>
    ''' A new deviation has ID 0 and is linked to this order through NotaID.
    ''' </summary>
    Private Sub cmdANew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdANew.Click
        Dim f As New frm_AvvikReg
        f.ID = 0
        f.NotaID = ID
        f.KundeID = KID
        f.ShowDialog()

        GridA.HoldFields()
        GridA.Rebind()

        txtAID.Text = 0
        Summer()
    End Sub

    Private Sub cmdAEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAEdit.Click
        Dim f As New frm_AvvikReg

        If CDbl(txtAID.Text) > 0 Then
            f.ID = txtAID.Text
            f.NotaID = ID
            f.KundeID = KID
            f.ShowDialog()

            GridA.HoldFields()
            GridA.Rebind()

            txtAID.Text = 0
            Summer()
        End If
    End Sub

    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        IsDirty = True
    End Sub

    Private Sub cboFerdig_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFerdig.ValueChanged
        IsDirty = True
    End Sub

    Private Sub txtNotat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotater.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtNotaTekst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotaTekst.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtArbBesk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArbBesk.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' frm_VelgFerdig returns its choice through the shared Ferdig_Dato, Ferdig_Klokke and
    ''' Ferdig_Timebok. A value equal to 00:00:00 means no choice, and that field is left unchanged.
    ''' </summary>
    Private Sub txtKlokke_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKlokke.ButtonClick
        Dim f As New frm_VelgFerdig
        f.ShowDialog()
        ' The date goes to both cboFerdig and txtFerdigTid. txtFerdigTid is the field read when
        ' Ferdig is written.
        If Ferdig_Dato <> CDate("00:00:00") Then cboFerdig.Value = Ferdig_Dato : txtFerdigTid.Text = Ferdig_Dato
        If Ferdig_Klokke <> CDate("00:00:00") Then txtKlokke.Text = Ferdig_Klokke
        If Ferdig_Timebok Then txtTimebok.Text = Ferdig_Timebok
        ' The new date and time reach TSkjema only when Lagre runs, since rsNota is not written
        ' here.
        Skjema.OppTimebok(ID)
        IsDirty = True
    End Sub

    Private Sub txtKlokke_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKlokke.Click
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Saves Ferdig and Ut to the row at once, without waiting for Lagre. The other edits on the
    ''' form are still written only when Lagre runs.
    ''' </summary>
    Private Sub txtFerdig_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFerdig.ButtonClick
        Dim f As New frm_VelgFerdig
        f.ShowDialog()
        If Ferdig_Dato <> CDate("00:00:00") Then cboFerdig.Value = Ferdig_Dato : txtFerdigTid.Text = Ferdig_Dato
        If Ferdig_Klokke <> CDate("00:00:00") Then txtKlokke.Text = Ferdig_Klokke
        If Ferdig_Timebok Then txtTimebok.Text = Ferdig_Timebok
        ' Only when both date and time are chosen is the display text rebuilt: the weekday with
        ' its first letter capitalised, the long date and the short time, all in the current
        ' culture's formats.
        If Ferdig_Dato <> CDate("00:00:00") And Ferdig_Klokke <> CDate("00:00:00") Then
            txtFerdig.Text = StrConv(Format(Ferdig_Dato, "dddd"), VbStrConv.ProperCase) & " " & Format(Ferdig_Dato, "Long Date") & " " & Format(Ferdig_Klokke, "Short Time")
        End If
        ' With no rsNota loaded, only the on-screen fields change.
        If rsNota Is Nothing Then Exit Sub
        LabCon.BeginTrans()
        ' A field that does not parse as a date is stored as NULL, not as a default date.
        If IsDate(txtFerdigTid.Text) Then
            rsNota.Fields("Ferdig").Value = CDate(txtFerdigTid.Text)
        Else
            rsNota.Fields("Ferdig").Value = System.DBNull.Value
        End If
        If IsDate(txtKlokke.Text) Then
            rsNota.Fields("Ut").Value = Format(txtKlokke.Text, "Short Time")
        Else
            rsNota.Fields("Ut").Value = System.DBNull.Value
        End If
        rsNota.Update()
        LabCon.CommitTrans()
        Skjema.OppTimebok(ID)
        IsDirty = True

        'Oppdater TimebokSkjema
        If CheckIfIsLoaded("Timebok", False) Then
            System.Threading.Thread.Sleep(1000)
            bUpdateTimebok = True
        End If
    End Sub

    ''' <summary>
    ''' frm_PasientSok returns its pick through the shared SokPasID. The patient is read again by
    ''' ID, and NULL Ref or Navn become "". GettingData blocks HentPasListe while the fields are
    ''' filled. SokPasID is reset to 0, so the next search starts with no pick.
    ''' </summary>
    Private Sub txtPasNavn_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.ButtonClick
        Dim f As New frm_PasientSok, rs As Recordset

        f.ShowDialog()
        If SokPasID > 0 Then
            rs = New Recordset
            rs.Open("Select ID, Ref, Navn From Pasient Where ID=" & SokPasID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            GettingData = True
            If Not rs.EOF Then
                txtPasNavn.Text = IIf(IsDBNull(rs.Fields("Navn").Value), "", rs.Fields("Navn").Value)
                txtPasRef.Text = IIf(IsDBNull(rs.Fields("Ref").Value), "", rs.Fields("Ref").Value)
                PasientID = SokPasID
            Else
                ' The ID was not found, so the fields and PasientID are cleared.
                txtPasNavn.Text = ""
                txtPasRef.Text = ""
                PasientID = 0
            End If

            SokPasID = 0
            GettingData = False
        End If
    End Sub

    Private Sub txtPasNavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.LostFocus
    End Sub

    ''' <summary>
    ''' This runs on each change, the same as txtPasRef_TextChanged.
    ''' </summary>
    Private Sub txtPasNavn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.TextChanged
        'Velg ny pasient
        IsDirty = True
        HentPasListe()
    End Sub
End Class
