Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_Ordre
    Public ID As Long
    Public KID As Long
    Public NotaID As Long                       'ID på kreditert nota ved kreditering
    Public IsKreditNota As Boolean = False      'Skal vi lage kreditnota ved lagring?
    ''' <summary>
    ''' Opened only in Load when ID &gt; 0, with a keyset, optimistic cursor kept for the life of
    ''' the form. CloseMe, the toolbar and the double-click handlers write or read through it.
    ''' </summary>
    Private rsNota As Recordset
    ''' <summary>
    ''' Load resets this at its end because filling the controls fires the change handlers that set
    ''' it.
    ''' </summary>
    Private IsDirty As Boolean = False          'Endret data før lagring

    Private PasientID As Long
    Private TotalHon As Double          'Rabattbeloppet skal fortsatt kunne velges som basis for rabatt

    Private Sub frm_Ordre_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' When a credit note is to be made, closing writes nothing from this form.
        If IsKreditNota Then
        Else    'Lagring av rutinen
            ' Saves on every close unless IsKreditNota is set, whether or not IsDirty was raised.
            CloseMe()
        End If

        '076 Oppdater oversikten
        bUpdateNotaoversikt = True
        ' The half-second pause runs on the UI thread and delays the close.
        System.Threading.Thread.Sleep(500)
    End Sub

    Private Sub frm_Ordre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs1 As Recordset, Status As Short = 0, i As Integer

        'Forhåndsbestemmelser
        Set_cbo()

        If ID > 0 Then  'Oppdateringsmodus
            ' This total is the basis passed to FinnKundeRabatt when a discount is chosen.
            TotalHon = Skjema.Regn_TotalHon(ID)
            'Sett forhåndsbestemmelser
            rsNota = New Recordset
            ' This recordset stays open after Load so that CloseMe and txtFerdig_ButtonClick can
            ' update the same row.
            rsNota.Open("Select * From TSkjema Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rsNota.EOF Then
                PasientID = rsNota.Fields("PasientID").Value
                Status = rsNota.Fields("StatusID").Value
                Select Case Status
                    Case 6, 7, 9, 10   'Fakturert og kreditert, Bestilt varer er bestilt og ordre er fakturert/kreditert
                        'Endre Status label
                        rs1 = New Recordset
                        rs1.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                        If Not rs1.EOF Then
                            ' Set_cbo loads only StatusID below 6, so the stored status is added
                            ' here as the one extra item the selection loop below can match.
                            cboStatus.Items.Add(New VB6.ListBoxItem(rs1.Fields("Status").Value, rs1.Fields("StatusID").Value))
                        End If
                        'Skru av alle tillatelser til endring
                        cmdPDelete.Enabled = False
                        cmdPEdit.Enabled = False
                        cmdPNew.Enabled = False
                        cmdMDelete.Enabled = False
                        cmdMEdit.Enabled = False
                        cmdMNew.Enabled = False
                        ' Disabling the group box locks customer, patient, status and work
                        ' description together.
                        GroupBox1.Enabled = False
                        txtNotaTekst.ReadOnly = True
                        If Status = 7 Then
                            Me.Text = "Kreditnota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        Else
                            Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        End If
                    ' A credited nota gets its status item but keeps the edit buttons enabled.
                    Case 8  'Kreditert nota
                        rs1 = New Recordset
                        rs1.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                        If Not rs1.EOF Then
                            cboStatus.Items.Add(New VB6.ListBoxItem(rs1.Fields("Status").Value, rs1.Fields("StatusID").Value))
                        End If
                        Me.Text = "Kreditert nota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"

                    Case Else
                        Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"

                End Select

                HentKunde(rsNota.Fields("KID").Value)
                ' If no item matches, the first item that Set_cbo selected stays chosen, and
                ' CloseMe will write that status back on close.
                For i = 0 To cboStatus.Items.Count - 1
                    If VB6.GetItemData(cboStatus, i) = rsNota.Fields("StatusID").Value Then
                        cboStatus.SelectedIndex = i
                        Exit For
                    End If
                Next
                If Not IsDBNull(rsNota.Fields("Arbeid").Value) Then txtArbBesk.Text = rsNota.Fields("Arbeid").Value
                PasientID = rsNota.Fields("PasientID").Value
                HentPas(PasientID)
                If Not IsDBNull(rsNota.Fields("Kommentar").Value) Then txtKommentar.Text = rsNota.Fields("Kommentar").Value
                If Not IsDBNull(rsNota.Fields("NotaTekst").Value) Then txtNotaTekst.Text = rsNota.Fields("NotaTekst").Value
                If IsDate(rsNota.Fields("Innmeldt").Value) Then txtInnmeldt.Text = dFormat(rsNota.Fields("Innmeldt").Value)
                ' The date is held in the hidden cboFerdig, and CloseMe saves it from there.
                If IsDate(rsNota.Fields("Ferdig").Value) Then cboFerdig.Value = dFormat(rsNota.Fields("Ferdig").Value)
                If IsDate(rsNota.Fields("Ut").Value) Then txtKlokke.Text = Format(rsNota.Fields("Ut").Value, "Short Time")
                txtTimebok.Text = rsNota.Fields("Bok").Value
                ' The readable finish text is filled only when both the date and the time are
                ' stored.
                If IsDate(rsNota.Fields("Ferdig").Value) And IsDate(rsNota.Fields("Ut").Value) Then
                    txtFerdig.Text = StrConv(Format(rsNota.Fields("Ferdig").Value, "dddd"), VbStrConv.ProperCase) & " " & Format(rsNota.Fields("Ferdig").Value, "Long Date") & " " & Format(rsNota.Fields("Ut").Value, "Short Time")
                End If

                'Avdeling og ansatt
                For i = 0 To cboAnsatt0.Items.Count - 1
                    If VB6.GetItemData(cboAnsatt0, i) = rsNota.Fields("Ansatt0").Value Then
                        cboAnsatt0.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAnsatt1.Items.Count - 1
                    If VB6.GetItemData(cboAnsatt1, i) = rsNota.Fields("Ansatt1").Value Then
                        cboAnsatt1.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAnsatt2.Items.Count - 1
                    If VB6.GetItemData(cboAnsatt2, i) = rsNota.Fields("Ansatt2").Value Then
                        cboAnsatt2.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAnsatt3.Items.Count - 1
                    If VB6.GetItemData(cboAnsatt3, i) = rsNota.Fields("Ansatt3").Value Then
                        cboAnsatt3.SelectedIndex = i
                        Exit For
                    End If
                Next

                For i = 0 To cboAvd0.Items.Count - 1
                    If VB6.GetItemData(cboAvd0, i) = rsNota.Fields("Avd0").Value Then
                        cboAvd0.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAvd1.Items.Count - 1
                    If VB6.GetItemData(cboAvd1, i) = rsNota.Fields("Avd1").Value Then
                        cboAvd1.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAvd2.Items.Count - 1
                    If VB6.GetItemData(cboAvd2, i) = rsNota.Fields("Avd2").Value Then
                        cboAvd2.SelectedIndex = i
                        Exit For
                    End If
                Next
                For i = 0 To cboAvd3.Items.Count - 1
                    If VB6.GetItemData(cboAvd3, i) = rsNota.Fields("Avd3").Value Then
                        cboAvd3.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
            Summer()

            GridP.DatabaseName = ConStr
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=" & ID & ") AND ((Journal.Kode)=" & 110000L & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.DatabaseName = ConStr
            ' Materials are shown through their product line, joined on JournalMatr.LinkID =
            ' Journal.ID, so the grid follows the products of this order.
            GridM.RecordSource = "SELECT JournalMatr.ID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Ant, JournalMatr.Farge FROM Journal INNER JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE (((Journal.TSkjemaID)=" & ID & "))"
            GridM.HoldFields()
            GridM.Rebind()

            GridA.DatabaseName = ConStr
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=" & Val(ID) & "));"
            GridA.HoldFields()
            GridA.Rebind()

        Else
            'Ny ordre
            Me.Text = "Ny Nota"
            Summer()
            GridP.DatabaseName = ConStr
            ' A new order has no ID yet, so the grid lists only lines with TSkjemaID 0.
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=0) AND ((Journal.Kode)=" & 110000L & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.RecordSource = "SELECT JournalMatr.ID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Ant, JournalMatr.Farge FROM Journal LEFT JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE ((Not (JournalMatr.Tekst) Is Null) AND ((Journal.TSkjemaID)=0))"
            ' The query above is replaced by an empty source, so the materials grid shows nothing
            ' for a new order.
            GridM.RecordSource = ""
            GridM.HoldFields()
            GridM.Rebind()

            GridA.DatabaseName = ConStr
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=0));"
            GridA.HoldFields()
            GridA.Rebind()

        End If

        ' Setting SelectedIndex and Text above fires the change handlers, so the flag is cleared
        ' only after all values are loaded.
        IsDirty = False
    End Sub

    Private Sub GridP_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridP.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        On Error Resume Next
        L_RowData = GridP.GetRowData(GridP.Row)
        ' Column 1 is the first field of the grid query, the row ID. On a click that yields no row
        ' data, the error is ignored and the previous ID stays.
        txtPID.Text = L_RowData.Value(1)
    End Sub
    Private Sub GridA_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridA.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        On Error Resume Next
        L_RowData = GridA.GetRowData(GridA.Row)
        txtAID.Text = L_RowData.Value(1)
    End Sub

    Private Sub GridM_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridM.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        On Error Resume Next
        L_RowData = GridM.GetRowData(GridM.Row)
        txtMID.Text = L_RowData.Value(1)
    End Sub
    Private Sub GridM_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridM.DblClick
        'Endre materiale
        Dim L_RowData As GridEX20.JSRowData, f As New frm_MatEndre

        On Error Resume Next
        ' Only orders below the invoiced status can be edited by double-click. This reads rsNota,
        ' which is opened only for an existing order.
        If rsNota.Fields("StatusID").Value < Ordrestatus.nFakturert Then
            L_RowData = GridM.GetRowData(GridM.Row)
            txtMID.Text = L_RowData.Value(1)
            f.ID = txtMID.Text
            f.ShowDialog()

            GridM.HoldFields()
            GridM.Rebind()
        End If

        ' Reset and re-summed even when the order was not editable.
        txtMID.Text = 0
        Summer()

    End Sub

    Private Sub GridP_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridP.DblClick
        Dim L_RowData As GridEX20.JSRowData, f As New frm_ProduktNotaEndre()

        On Error Resume Next
        If rsNota.Fields("StatusID").Value < Ordrestatus.nFakturert Then

            L_RowData = GridP.GetRowData(GridP.Row)
            txtPID.Text = L_RowData.Value(1)
            f.ID = txtPID.Text
            f.ShowDialog()

            GridP.HoldFields()
            GridP.Rebind()
            GridM.HoldFields()
            GridM.Rebind()
        End If

        txtPID.Text = 0
        Summer()
    End Sub

    Private Sub cmdADelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADelete.Click
        If CDbl(txtAID.Text) > 0 Then
            If MessageBox.Show("Skal valgt avvik slettes fra ordre?", "Slett avvik?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                LabCon.Execute("Delete From Avvik Where ID=" & CLng(txtAID.Text))
                GridA.HoldFields()
                GridA.Rebind()
            End If
            txtAID.Text = 0
        Else
            ' Without a selected deviation nothing is deleted, and the user is told to pick one.
            MessageBox.Show("Velg avvik for sletting!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub cmdAPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAPrint.Click
        If CDbl(txtAID.Text) > 0 Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Passes both the deviation ID and the order ID to the report.
            Rpt.AvviksKort(txtAID.Text, ID)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            MessageBox.Show("Velg avvik for utskrift!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub txtKNr_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKNr.ButtonClick
        'Klikk på KNr-knapp. Hent ny kunde fra KundeHenter
        Dim f As New frm_HentKunde

        ' Kunde.ID is shared with frm_HentKunde, and only a value above 0 replaces the customer.
        f.Owner = Me
        f.ShowDialog()
        If Kunde.ID > 0 Then
            KID = Kunde.ID
            HentKunde(KID)
            IsDirty = True
        End If
    End Sub

    Private Sub txtKNr_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKNr.Leave
    End Sub

    Private Sub cmdMNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMNew.Click
        Dim f As New frm_MatEndre
        f.ID = 0
        ' ID 0 opens the material form for a new entry. This button is hidden in the designer.
        f.ShowDialog()

        GridM.HoldFields()
        GridM.Rebind()
        Summer()
    End Sub
End Class
