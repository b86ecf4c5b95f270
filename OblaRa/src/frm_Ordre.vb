' Edits one order row in TSkjema together with its product lines (Journal), the material rows
' linked to them (JournalMatr) and its deviation records (Avvik). Load first fills the lookup
' combos through Set_cbo. When ID is above 0 it then opens rsNota on the row, copies the fields
' into the controls, locks editing for settled statuses and binds the three grids. With ID 0 or
' below the grids show rows whose order ID is 0. Child dialogs write to the database themselves,
' after which the grids are rebound and Summer recomputes the totals from Journal. Header fields
' reach TSkjema only through Lagre, which runs on close and before printing, and through
' txtFerdig_ButtonClick, which writes Ferdig and Ut at once.
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_Ordre
    ''' <summary>
    ''' Key of the TSkjema row. Load, Summer, Lagre and every grid query use it. A value of 0 or
    ''' below takes the new-order path, where rsNota stays Nothing.
    ''' </summary>
    Public ID As Long
    ''' <summary>
    ''' Customer ID. HentKunde overwrites it with the ID of the row it finds, and it is passed to
    ''' the product and deviation dialogs. Lagre writes it to the row only when it is above 0.
    ''' </summary>
    Public KID As Long
    Public NotaID As Long                       'ID på kreditert nota ved kreditering
    ''' <summary>
    ''' In the shown code its only effect is that FormClosing skips Lagre while it is True.
    ''' </summary>
    Public IsKreditNota As Boolean = False      'Skal vi lage kreditnota ved lagring?
    ''' <summary>
    ''' Opened only in Load when ID &gt; 0, with a keyset, optimistic cursor kept for the life of
    ''' the form. Lagre, the toolbar and the double-click handlers write or read through it.
    ''' </summary>
    Private rsNota As Recordset
    ''' <summary>
    ''' Raised by the change handlers on status, dates, text boxes, patient and customer, and by
    ''' both date pickers.
    ''' </summary>
    Private IsDirty As Boolean = False          'Endret data før lagring

    ''' <summary>
    ''' Read from the row in Load and replaced by the patient search, which sets it to 0 when the
    ''' chosen patient has no row. Lagre writes it back to TSkjema.
    ''' </summary>
    Private PasientID As Long
    ''' <summary>
    ''' Set from Skjema.Regn_TotalHon in Load and again in SjekkOgSett_Rabatt, where it is handed to
    ''' FinnKundeRabatt to pick the customer's discount percentage.
    ''' </summary>
    Private TotalHon As Double          'Rabattbeloppet skal fortsatt kunne velges som basis for rabatt

    ''' <summary>
    ''' Every way of closing passes through here: cmdClose, the Lukk tool and the window frame.
    ''' </summary>
    Private Sub frm_Ordre_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If IsKreditNota Then
        ElseIf rsNota IsNot Nothing Then    'Lagring av rutinen
            ' Saves on every close of an opened order unless IsKreditNota is set, whether or not IsDirty was raised.
            Lagre()
        End If

        ' Oppdater oversikten
        bUpdateNotaoversikt = True
        ' Blocks the UI thread for half a second after bUpdateNotaoversikt is raised and before
        ' the recordset is closed.
        System.Threading.Thread.Sleep(500)
        ' rsNota is Nothing for a new order, so the guard keeps Close from being called on it.
        If rsNota IsNot Nothing Then rsNota.Close()
    End Sub

    Private Sub frm_Ordre_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Status takes the row's StatusID. Below, it decides whether editing is locked and which
        ' caption the form gets.
        Dim rs1 As Recordset, Status As Short = 0, i As Integer

        'Forhåndsbestemmelser
        Set_cbo()

        If ID > 0 Then  'Oppdateringsmodus
            TotalHon = Skjema.Regn_TotalHon(ID)
            'Sett forhåndsbestemmelser
            rsNota = New Recordset
            ' This recordset stays open after Load so that Lagre and txtFerdig_ButtonClick can
            ' update the same row.
            rsNota.Open("Select * From TSkjema Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            ' If no TSkjema row has this ID, the controls keep the Set_cbo defaults, and only the
            ' totals and grids further down are filled.
            If Not rsNota.EOF Then
                PasientID = rsNota.Fields("PasientID").Value
                Status = rsNota.Fields("StatusID").Value
                ' Three outcomes. Statuses in the first Case add their own status item and lock
                ' the product, material and GroupBox1 controls. Ordrestatus.nKreditert adds its
                ' item but leaves the form editable. Any other status only sets the caption.
                Select Case Status
                    Case Ordrestatus.nFakturert, Ordrestatus.nKreditNota, Ordrestatus.nSlettet, Ordrestatus.nFaktBetalt   'Fakturert og kreditert, Bestilt varer er bestilt og ordre er fakturert/kreditert
                        'Endre Status label
                        rs1 = New Recordset
                        ' The current status row is read by its StatusID and appended to
                        ' cboStatus. This lets the selection loop after the Select find it, so
                        ' Lagre writes the same status back rather than the first listed one.
                        rs1.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                        If Not rs1.EOF Then
                            cboStatus.Items.Add(New VB6.ListBoxItem(rs1.Fields("Status").Value, rs1.Fields("StatusID").Value))
                        End If
                        rs1.Close()
                        'Skru av alle tillatelser til endring
                        cmdPDelete.Enabled = False
                        cmdPEdit.Enabled = False
                        cmdPNew.Enabled = False
                        cmdMDelete.Enabled = False
                        cmdMEdit.Enabled = False
                        cmdMNew.Enabled = False
                        GroupBox1.Enabled = False
                        txtNotaTekst.ReadOnly = True
                        If Status = Ordrestatus.nKreditNota Then
                            ' The caption has the form "Kreditnota - Jobbnr [customer name]", with
                            ' the job number passed through BNum and the name looked up by the
                            ' row's KID.
                            Me.Text = "Kreditnota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        Else
                            Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"
                        End If
                    Case Ordrestatus.nKreditert  'Kreditert nota
                        rs1 = New Recordset
                        rs1.Open("Select * From OrdreStatus Where StatusID =" & rsNota.Fields("StatusID").Value & " Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                        If Not rs1.EOF Then
                            cboStatus.Items.Add(New VB6.ListBoxItem(rs1.Fields("Status").Value, rs1.Fields("StatusID").Value))
                        End If
                        rs1.Close()
                        Me.Text = "Kreditert nota - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"

                    Case Else
                        Me.Text = "Ordre - " & BNum(rsNota.Fields("Jobbnr").Value) & " [" & Kunde.KundeNavnAvID(rsNota.Fields("KID").Value) & "]"

                End Select

                ' HentKunde resets KID from the stored row, so any KID set before Load is replaced
                ' by the order's own customer.
                HentKunde(rsNota.Fields("KID").Value)
                ' If no item matches, the first item that Set_cbo selected stays chosen, and
                ' Lagre will write that status back on close.
                For i = 0 To cboStatus.Items.Count - 1
                    ' VB6.GetItemData returns the number stored with each ListBoxItem, here a
                    ' StatusID, and compares it with the row's value.
                    If VB6.GetItemData(cboStatus, i) = rsNota.Fields("StatusID").Value Then
                        cboStatus.SelectedIndex = i
                        Exit For
                    End If
                Next
                If Not IsDBNull(rsNota.Fields("Arbeid").Value) Then txtArbBesk.Text = rsNota.Fields("Arbeid").Value
                PasientID = rsNota.Fields("PasientID").Value
                ' HentPas fills only the reference and name boxes. PasientID itself was already
                ' set from the row.
                HentPas(PasientID)
                If Not IsDBNull(rsNota.Fields("Kommentar").Value) Then txtKommentar.Text = rsNota.Fields("Kommentar").Value
                If Not IsDBNull(rsNota.Fields("NotaTekst").Value) Then txtNotaTekst.Text = rsNota.Fields("NotaTekst").Value
                ' Date columns are copied only when IsDate accepts them, so a Null or non-date
                ' value leaves the control as designed.
                If IsDate(rsNota.Fields("Innmeldt").Value) Then txtInnmeldt.Text = dFormat(rsNota.Fields("Innmeldt").Value)
                ' The date is held in the hidden cboFerdig, and Lagre saves it from there.
                If IsDate(rsNota.Fields("Ferdig").Value) Then cboFerdig.Value = dFormat(rsNota.Fields("Ferdig").Value)
                If IsDate(rsNota.Fields("Ut").Value) Then txtKlokke.Text = Format(rsNota.Fields("Ut").Value, "Short Time")
                txtTimebok.Text = rsNota.Fields("Bok").Value
                ' txtFerdig shows the weekday in proper case, the long date and the short time
                ' together. It is filled only when both Ferdig and Ut hold dates.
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
            ' Totals are computed from the Journal rows now that ID is known and before the grids
            ' bind.
            Summer()

            GridP.DatabaseName = ConStr
            ' GridP lists only this order's Journal rows of kind oKodeVare. Its first column is
            ' Journal.ID, which GridP_ClickEvent copies into txtPID.
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=" & ID & ") AND ((Journal.Kode)=" & oKodeVare & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.DatabaseName = ConStr
            ' Materials are joined to every Journal row of the order, without the Kode filter that
            ' GridP uses. The first column, JournalMatr.ID, is what GridM_ClickEvent copies into
            ' txtMID.
            GridM.RecordSource = "SELECT JournalMatr.ID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Ant, JournalMatr.Farge FROM Journal INNER JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE (((Journal.TSkjemaID)=" & ID & "))"
            GridM.HoldFields()
            GridM.Rebind()

            GridA.DatabaseName = ConStr
            ' Deviations are matched on Avvik.NotaID. The left joins keep a deviation listed even
            ' when its worker or type row is missing.
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=" & Val(ID) & "));"
            GridA.HoldFields()
            GridA.Rebind()

        Else
            'Ny ordre
            Me.Text = "Ny Nota"
            Summer()
            GridP.DatabaseName = ConStr
            ' With no order row yet, GridP shows the product lines whose TSkjemaID is 0.
            GridP.RecordSource = "SELECT Journal.ID, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon, Journal.Mva FROM Journal WHERE (((Journal.TSkjemaID)=0) AND ((Journal.Kode)=" & oKodeVare & "))"
            GridP.HoldFields()
            GridP.Rebind()

            GridM.RecordSource = "SELECT JournalMatr.ID, Journal.VareNr, JournalMatr.Tekst, JournalMatr.Ant, JournalMatr.Farge FROM Journal LEFT JOIN JournalMatr ON Journal.ID = JournalMatr.LinkID WHERE ((Not (JournalMatr.Tekst) Is Null) AND ((Journal.TSkjemaID)=0))"
            ' The source set just above is replaced by an empty string, so GridM binds with no
            ' query for a new order.
            GridM.RecordSource = ""
            GridM.HoldFields()
            GridM.Rebind()

            GridA.DatabaseName = ConStr
            GridA.RecordSource = "SELECT Avvik.ID, AvvikType.Tekst, Worker.Navn, Avvik.Dato, Avvik.NotaID FROM (Avvik LEFT JOIN Worker ON Avvik.WID = Worker.ID) LEFT JOIN AvvikType ON Avvik.AvvikID = AvvikType.ID WHERE (((Avvik.NotaID)=0));"
            GridA.HoldFields()
            GridA.Rebind()

        End If

        ' Filling the controls above fires TextChanged, SelectedIndexChanged and ValueChanged, and
        ' those handlers set IsDirty. Clearing it last makes the form start as unchanged.
        IsDirty = False
    End Sub

    ''' <summary>
    ''' Reads Kontakt by ID and copies ID, KundeNr and Firma into KID, txtKNr and txtNavn. When no
    ''' row matches, all three keep their earlier values.
    ''' </summary>
    Private Sub HentKunde(ByVal KundeID As Long)
        Dim rsKunde As Recordset

        rsKunde = New Recordset
        rsKunde.Open("Select * From Kontakt Where ID=" & KundeID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not rsKunde.EOF Then
            KID = rsKunde.Fields("ID").Value
            txtKNr.Text = rsKunde.Fields("KundeNr").Value
            If Not IsDBNull(rsKunde.Fields("Firma").Value) Then txtNavn.Text = rsKunde.Fields("Firma").Value
        End If
        rsKunde.Close()
    End Sub

    ''' <summary>
    ''' Reads Pasient by ID into the reference and name boxes. A missing row or a Null column leaves
    ''' the matching box unchanged, and PasientID is not touched here.
    ''' </summary>
    Private Sub HentPas(ByVal PasID As Long)
        Dim rsPas As Recordset

        rsPas = New Recordset
        rsPas.Open("Select * From Pasient Where ID=" & PasID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not rsPas.EOF Then
            If Not IsDBNull(rsPas.Fields("Ref").Value) Then txtPasRef.Text = rsPas.Fields("Ref").Value
            If Not IsDBNull(rsPas.Fields("Navn").Value) Then txtPasNavn.Text = rsPas.Fields("Navn").Value
        End If
        rsPas.Close()
    End Sub

    ''' <summary>
    ''' Status lists only StatusID below 6. Each staff and department list starts with an empty item
    ''' of value 0, which Lagre stores when nothing is picked.
    ''' </summary>
    Private Sub Set_cbo()
        'Fyll cbo'er med forhåndsbestemte verdier
        Dim rs As Recordset

        rs = New Recordset
        rs.Open("Select * From OrdreStatus Where StatusID < 6 Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        cboStatus.Items.Clear()
        Do While Not rs.EOF
            cboStatus.Items.Add(New VB6.ListBoxItem(rs.Fields("Status").Value, rs.Fields("StatusID").Value))
            rs.MoveNext()
        Loop
        ' The first status becomes the default. New orders keep it, and so does an existing order
        ' whose status is not in the list.
        cboStatus.SelectedIndex = 0
        rs.Close()

        cboAnsatt0.Items.Clear()
        cboAnsatt1.Items.Clear()
        cboAnsatt2.Items.Clear()
        cboAnsatt3.Items.Clear()
        cboAnsatt0.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt1.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt2.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt3.Items.Add(New VB6.ListBoxItem("", 0))

        ' The same Worker list, sorted by name, fills all four staff boxes, so any slot can hold
        ' any worker, and the same worker can sit in several slots.
        rs = New Recordset
        rs.Open("Select ID, Navn From Worker Order by Navn", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            cboAnsatt0.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt1.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt2.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt3.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            rs.MoveNext()
        Loop
        cboAnsatt0.SelectedIndex = 0
        cboAnsatt1.SelectedIndex = 0
        cboAnsatt2.SelectedIndex = 0
        cboAnsatt3.SelectedIndex = 0
        rs.Close()

        cboAvd0.Items.Clear()
        cboAvd1.Items.Clear()
        cboAvd2.Items.Clear()
        cboAvd3.Items.Clear()
        cboAvd0.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd1.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd2.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd3.Items.Add(New VB6.ListBoxItem("", 0))

        rs = New Recordset
        rs.Open("Select ID, Navn From Avdeling Order by Navn", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            cboAvd0.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd1.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd2.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd3.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            rs.MoveNext()
        Loop
        cboAvd0.SelectedIndex = 0
        cboAvd1.SelectedIndex = 0
        cboAvd2.SelectedIndex = 0
        cboAvd3.SelectedIndex = 0
        rs.Close()

    End Sub

    ''' <summary>
    ''' Opens the product picker with this order and customer. Afterwards both grids are rebound,
    ''' because GridM lists materials through their Journal rows. txtPID is reset so that edit and
    ''' delete need a fresh row click.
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
        ' txtPID holds 0 while no product row is chosen, and the button then does nothing.
        If CDbl(txtPID.Text) > 0 Then
            If MessageBox.Show("Skal valgt produkt slettes fra ordre?", "Slett produkt?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' The product line and its materials, which are linked by JournalMatr.LinkID =
                ' Journal.ID, are deleted within one transaction on LabCon.
                LabCon.BeginTrans()
                LabCon.Execute("Delete From Journal Where ID=" & CLng(txtPID.Text))
                LabCon.Execute("Delete From JournalMatr Where LinkID=" & CLng(txtPID.Text))
                LabCon.CommitTrans()

                GridP.HoldFields()
                GridP.Rebind()
                GridM.HoldFields()
                GridM.Rebind()
            End If

            ' The selection is cleared and the totals recomputed whether or not the deletion was
            ' confirmed.
            txtPID.Text = 0
            Summer()
        End If
    End Sub

    Private Sub cmdPEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPEdit.Click
        If CDbl(txtPID.Text) > 0 Then
            Dim f As New frm_ProduktNotaEndre
            ' The text of txtPID is converted implicitly to the dialog's ID.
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
    ''' The ID copied here is the one that cmdPEdit, cmdPDelete and the double-click act on.
    ''' </summary>
    Private Sub GridP_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridP.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        ' Under On Error Resume Next, a click that yields no row data leaves txtPID at its
        ' previous value instead of raising an error.
        On Error Resume Next
        L_RowData = GridP.GetRowData(GridP.Row)
        txtPID.Text = L_RowData.Value(1)
    End Sub
    ''' <summary>
    ''' Stores the clicked deviation's ID for cmdAEdit, cmdADelete and cmdAPrint, with the same
    ''' error handling as GridP_ClickEvent.
    ''' </summary>
    Private Sub GridA_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridA.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        On Error Resume Next
        L_RowData = GridA.GetRowData(GridA.Row)
        txtAID.Text = L_RowData.Value(1)
    End Sub

    ''' <summary>
    ''' Stores the clicked material's ID for cmdMEdit and cmdMDelete, with the same error handling
    ''' as GridP_ClickEvent.
    ''' </summary>
    Private Sub GridM_ClickEvent(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridM.ClickEvent
        Dim L_RowData As GridEX20.JSRowData

        On Error Resume Next
        L_RowData = GridM.GetRowData(GridM.Row)
        txtMID.Text = L_RowData.Value(1)
    End Sub
    ''' <summary>
    ''' Unlike the product edit, this leaves txtMID set after the dialog and rebinds only GridM.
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

    Private Sub GridM_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridM.DblClick
        'Endre materiale
        Dim L_RowData As GridEX20.JSRowData, f As New frm_MatEndre

        On Error Resume Next
        ' Editing by double-click is allowed only when an order is open and its StatusID is below
        ' Ordrestatus.nFakturert. For a new order rsNota is Nothing, and AndAlso skips the field
        ' read.
        If rsNota IsNot Nothing AndAlso rsNota.Fields("StatusID").Value < Ordrestatus.nFakturert Then
            L_RowData = GridM.GetRowData(GridM.Row)
            txtMID.Text = L_RowData.Value(1)
            f.ID = txtMID.Text
            f.ShowDialog()

            GridM.HoldFields()
            GridM.Rebind()
        End If

        ' The selection is cleared and the totals recomputed even when the edit was refused.
        txtMID.Text = 0
        Summer()

    End Sub

    Private Sub GridP_DblClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridP.DblClick
        Dim L_RowData As GridEX20.JSRowData, f As New frm_ProduktNotaEndre()

        On Error Resume Next
        ' Same status gate as GridM_DblClick. GridM is rebound too, because a product edit can
        ' change the materials listed under it.
        If rsNota IsNot Nothing AndAlso rsNota.Fields("StatusID").Value < Ordrestatus.nFakturert Then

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

    Private Sub cmdMDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMDelete.Click
        'Slett plate eller tipp
        If CDbl(txtMID.Text) > 0 Then
            If MessageBox.Show("Skal valgt materiale slettes fra ordre?", "Slett produkt?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Removes the single JournalMatr row by its ID. GridP is rebound as well as GridM.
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
    ''' Opens frm_AvvikReg with ID 0 and with this order and customer. GridA is rebound afterwards
    ''' so that a deviation saved under this NotaID appears.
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

        ' Needs a deviation selected through GridA_ClickEvent. Otherwise the dialog object is
        ' created but never shown.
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

    ''' <summary>
    ''' These handlers only raise IsDirty. Nothing reaches the database until Lagre runs.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        IsDirty = True
    End Sub

    Private Sub cboFerdig_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboFerdig.ValueChanged
        IsDirty = True
    End Sub

    Private Sub txtNotat_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKommentar.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtNotaTekst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNotaTekst.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtArbBesk_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtArbBesk.TextChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' frm_VelgFerdig returns its choice through the shared values Ferdig_Dato, Ferdig_Klokke and
    ''' Ferdig_Timebok. A date or time equal to CDate("00:00:00") counts as not chosen and leaves
    ''' its control as it was.
    ''' </summary>
    Private Sub txtKlokke_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKlokke.ButtonClick
        Dim f As New frm_VelgFerdig
        f.ShowDialog()
        If Ferdig_Dato <> CDate("00:00:00") Then cboFerdig.Value = Ferdig_Dato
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

    Private Sub TBar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Preview"
                ' Preview and Print act only on an existing order. Lagre runs first so that the
                ' report reads the current form values, and the StatusID passed on is the one
                ' Lagre has just written.
                If ID > 0 Then
                    Lagre()                     'Lagre endringer
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Rpt.Nota(ID, rsNota.Fields("StatusID").Value, True)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            Case "Print"
                If ID > 0 Then
                    Lagre()                      'Lagre endringer
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Rpt.Nota(ID, rsNota.Fields("StatusID").Value, False)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            Case "Standard"
                If ID > 0 Then
                    If MessageBox.Show("Gjøre denne ordre til standardordre?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' StandardOrdre is written straight through LabCon rather than through
                        ' rsNota.
                        LabCon.Execute("Update TSkjema set StandardOrdre=-1 Where ID=" & ID)
                    End If
                End If
            Case "Lukk"
                ' Closing goes through FormClosing, so this path also saves through Lagre.
                bUpdateTimebok = True
                Me.Close()
        End Select
    End Sub

    ''' <summary>
    ''' Copies every header control into rsNota and saves the row inside a transaction on LabCon.
    ''' Status, staff and departments come from the ItemData of the selected combo items, so the
    ''' empty items store 0. It needs rsNota open, which holds only after Load ran with an ID above
    ''' 0.
    ''' </summary>
    Private Sub Lagre()
        'En bedre utgave av Oppdater. Hver ny felt i tabell TSkjema bør legges til her!!!!

        LabCon.BeginTrans()

        ' With KID at 0 the stored customer is left unchanged.
        If KID > 0 Then rsNota.Fields("KID").Value = KID
        rsNota.Fields("StatusID").Value = VB6.GetItemData(cboStatus, cboStatus.SelectedIndex)
        ' Ferdig and Ut are set to Null when their controls do not hold dates, so clearing a field
        ' in the form clears it in the row.
        If IsDate(cboFerdig.Value) Then
            rsNota.Fields("Ferdig").Value = dFormat(cboFerdig.Value)
        Else
            rsNota.Fields("Ferdig").Value = System.DBNull.Value
        End If
        If IsDate(txtKlokke.Text) Then
            rsNota.Fields("Ut").Value = Format(txtKlokke.Text, "Short Time")
        Else
            rsNota.Fields("Ut").Value = System.DBNull.Value
        End If

        'Totalsum
        Dim rs1 As Recordset
        ' Sum becomes the total of Journal.Hon over this order's oKodeVare lines, before VAT. For
        ' example, lines with Hon 900 and 200 store 1100. It stores 0 when there are no lines and
        ' the SQL Sum returns Null.
        rs1 = New Recordset
        rs1.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & ID & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not rs1.EOF Then
            If IsDBNull(rs1.Fields("SumOfHon").Value) Then
                rsNota.Fields("Sum").Value = 0
            Else
                rsNota.Fields("Sum").Value = BNum(rs1.Fields("SumOfHon").Value)
            End If
        Else
            rsNota.Fields("Sum").Value = 0
        End If
        rs1.Close()
        rsNota.Fields("Bok").Value = txtTimebok.Text
        rsNota.Fields("Arbeid").Value = BStr(txtArbBesk.Text)
        rsNota.Fields("PasNavn").Value = BStr(txtPasNavn.Text)
        rsNota.Fields("Kommentar").Value = BStr(txtKommentar.Text)
        rsNota.Fields("NotaTekst").Value = BStr(txtNotaTekst.Text)
        rsNota.Fields("PasientID").Value = PasientID

        'Avdeling/ansatte
        rsNota.Fields("Ansatt0").Value = VB6.GetItemData(cboAnsatt0, cboAnsatt0.SelectedIndex)
        rsNota.Fields("Ansatt1").Value = VB6.GetItemData(cboAnsatt1, cboAnsatt1.SelectedIndex)
        rsNota.Fields("Ansatt2").Value = VB6.GetItemData(cboAnsatt2, cboAnsatt2.SelectedIndex)
        rsNota.Fields("Ansatt3").Value = VB6.GetItemData(cboAnsatt3, cboAnsatt3.SelectedIndex)

        rsNota.Fields("Avd0").Value = VB6.GetItemData(cboAvd0, cboAvd0.SelectedIndex)
        rsNota.Fields("Avd1").Value = VB6.GetItemData(cboAvd1, cboAvd1.SelectedIndex)
        rsNota.Fields("Avd2").Value = VB6.GetItemData(cboAvd2, cboAvd2.SelectedIndex)
        rsNota.Fields("Avd3").Value = VB6.GetItemData(cboAvd3, cboAvd3.SelectedIndex)

        ' If Update fails, the transaction is rolled back and the error is rethrown to the caller.
        ' OppTimebok and the overview flag are then skipped.
        Try
            rsNota.Update()
        Catch
            LabCon.RollbackTrans()
            Throw
        End Try
        LabCon.CommitTrans()
        ' The Timebok refresh runs only after the commit, so it sees the saved row.
        Skjema.OppTimebok(ID)

        ' Oppdater oversikten
        bUpdateNotaoversikt = True

    End Sub

    ''' <summary>
    ''' Saves Ferdig and Ut to the row at once, without waiting for Lagre. The other edits on the
    ''' form are still written only when Lagre runs.
    ''' </summary>
    Private Sub txtFerdig_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFerdig.ButtonClick
        Dim f As New frm_VelgFerdig
        f.ShowDialog()
        If Ferdig_Dato <> CDate("00:00:00") Then cboFerdig.Value = Ferdig_Dato
        If Ferdig_Klokke <> CDate("00:00:00") Then txtKlokke.Text = Ferdig_Klokke
        If Ferdig_Timebok Then txtTimebok.Text = Ferdig_Timebok
        ' txtFerdig is rewritten only when both a date and a time were chosen in this dialog.
        ' Otherwise it keeps its earlier text.
        If Ferdig_Dato <> CDate("00:00:00") And Ferdig_Klokke <> CDate("00:00:00") Then
            txtFerdig.Text = StrConv(Format(Ferdig_Dato, "dddd"), VbStrConv.ProperCase) & " " & Format(Ferdig_Dato, "Long Date") & " " & Format(Ferdig_Klokke, "Short Time")
        End If
        ' Uses the same Ferdig and Ut rules as Lagre, but without rollback handling around Update.
        LabCon.BeginTrans()
        If IsDate(cboFerdig.Value) Then
            rsNota.Fields("Ferdig").Value = dFormat(cboFerdig.Value)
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

    Private Sub txtPasNavn_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.ButtonClick
        Dim f As New frm_PasientSok, rs As Recordset

        f.ShowDialog()
        ' Acts only when the search left a positive SokPasID. If that ID has no Pasient row, the
        ' boxes are blanked and PasientID is set to 0, which Lagre then stores.
        If SokPasID > 0 Then
            rs = New Recordset
            rs.Open("Select ID, Ref, Navn From Pasient Where ID=" & SokPasID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                txtPasNavn.Text = IIf(IsDBNull(rs.Fields("Navn").Value), "", rs.Fields("Navn").Value)
                txtPasRef.Text = IIf(IsDBNull(rs.Fields("Ref").Value), "", rs.Fields("Ref").Value)
                PasientID = SokPasID
            Else
                txtPasNavn.Text = ""
                txtPasRef.Text = ""
                PasientID = 0
            End If

            ' SokPasID is reset so the next search starts from 0.
            SokPasID = 0
        End If
    End Sub

    Private Sub txtPasNavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPasNavn.LostFocus
    End Sub

    Private Sub txtPasNavn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPasNavn.TextChanged
        'Velg ny pasient
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Recalculates each product line from Ant and Pris with the customer's current discount and
    ''' writes Hon and Rabatt back inside a transaction. Lines with FaktID above 0 are not
    ''' rewritten, but are only added to the totals. The totals boxes it fills are overwritten at
    ''' the end by Summer, which reads the stored Hon values.
    ''' </summary>
    Private Sub SjekkOgSett_Rabatt()
        'Sjekk at pasienten har fått riktig
        '         - Beregn Mva og total
        'NB: Rabattbeløpet skal fortsatt kunne velges som basis for rabatt
        Dim Ant As Single = 0, Pris As Double = 0, rs1 As Recordset, HonNetto As Double = 0, HonMva As Double = 0, Hon As Double = 0, Rabatt As Single = 0, Totalrabatt As Double = 0

        If ID > 0 Then
            TotalHon = Skjema.Regn_TotalHon(ID)
            ' FinnKundeRabatt gets the order's customer and TotalHon, and the percentage it
            ' returns applies to every open line.
            Rabatt = FinnKundeRabatt(rsNota.Fields("KID").Value, TotalHon)
            rs1 = New Recordset
            rs1.Open("Select ID, Ant, Hon, Pris, Rabatt, Mva, FaktID From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                LabCon.BeginTrans()
                Do While Not rs1.EOF
                    ' A Null or zero FaktID counts as not invoiced, so the line is rewritten.
                    If Not (rs1.Fields("FaktID").Value > 0) Then
                        'Løs eller kreditnota. Ikke fakturert
                        If Rabatt > 0 Then
                            Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                            Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                            ' Ant 2, Pris 500 and Rabatt 10 give Hon = 1000 - (1000 / 100) * 10 =
                            ' 900, and 100 is added to Totalrabatt.
                            rs1.Fields("Hon").Value = Ant * Pris - (Ant * Pris / 100) * Rabatt
                            rs1.Fields("Rabatt").Value = Rabatt
                            rs1.Update()

                            ' Mva acts only as a flag. A nonzero value puts the line in the VAT
                            ' base, and the rate itself comes from Firm.MvaSats.
                            If rs1.Fields("Mva").Value <> 0 Then
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If

                            Totalrabatt = Totalrabatt + ((Ant * Pris / 100) * Rabatt)
                        Else
                            ' With no discount, Hon is reset to Ant times Pris and Rabatt to 0, so
                            ' any earlier discount is removed.
                            rs1.Fields("Hon").Value = rs1.Fields("Ant").Value * rs1.Fields("Pris").Value
                            rs1.Fields("Rabatt").Value = 0
                            rs1.Update()
                            If rs1.Fields("Mva").Value <> 0 Then
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If
                        End If
                    Else
                        'Fakturert eller Kreditert
                        Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                        Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                        ' Invoiced lines keep their stored Rabatt. Their share is recomputed from
                        ' Ant and Pris with it, and Hon is used only when Rabatt is 0.
                        Dim LinjeRabatt As Single = rs1.Fields("Rabatt").Value
                        If rs1.Fields("Mva").Value <> 0 Then
                            If rs1.Fields("Rabatt").Value > 0 Then
                                HonMva = HonMva + ((Ant * Pris) - ((Ant * Pris) / 100) * LinjeRabatt)
                            Else
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            End If
                        Else
                            If rs1.Fields("Rabatt").Value > 0 Then
                                HonNetto = HonNetto + ((Ant * Pris) - ((Ant * Pris) / 100) * LinjeRabatt)
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If
                        End If
                    End If

                    rs1.MoveNext()
                Loop
                LabCon.CommitTrans()
            End If
            txtNetto.Text = HonMva + HonNetto
            txtRabatt.Text = Totalrabatt
            txtMva.Text = (HonMva / 100) * Firm.MvaSats
            txtTotal.Text = HonMva + HonNetto + ((HonMva / 100) * Firm.MvaSats)
        End If
        ' Summer runs last and refills all four totals boxes from the stored Journal rows.
        Summer()
    End Sub

    ''' <summary>
    ''' Sums Hon over this order's oKodeVare lines into four boxes. Lines with nonzero Mva form the
    ''' VAT base, and the rate comes from Firm.MvaSats. With Hon 900 on a VAT line, 200 on a line
    ''' without VAT and a rate of 25, the boxes show 1100 net, 225 VAT and 1325 total. Nothing is
    ''' filled when ID is 0 or below.
    ''' </summary>
    Private Sub Summer()
        Dim Ant As Single = 0, Pris As Double = 0, rs1 As Recordset, HonNetto As Double = 0, HonMva As Double = 0, i As Double = 0, Hon As Double = 0, Rabatt As Single = 0, RabattBel As Double = 0


        If ID > 0 Then
            rs1 = New Recordset
            rs1.Open("Select ID, Ant, Hon, Pris, Rabatt, Mva, FaktID From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                Do While Not rs1.EOF
                    Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                    Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                    Rabatt = rs1.Fields("Rabatt").Value
                    If rs1.Fields("Mva").Value <> 0 Then
                        HonMva = HonMva + rs1.Fields("Hon").Value
                    Else
                        HonNetto = HonNetto + rs1.Fields("Hon").Value
                    End If
                    ' The discount shown is rebuilt from Ant, Pris and the line's Rabatt, not from
                    ' Hon. Ant 2, Pris 500 and Rabatt 10 add (1000 / 100) * 10 = 100.
                    If Rabatt > 0 Then
                        RabattBel = RabattBel + ((((Ant * Pris) / 100) * Rabatt))
                    End If

                    rs1.MoveNext()
                Loop
            End If
            rs1.Close()
            txtNetto.Text = HonMva + HonNetto
            txtRabatt.Text = RabattBel
            txtMva.Text = (HonMva / 100) * Firm.MvaSats
            txtTotal.Text = HonMva + HonNetto + ((HonMva / 100) * Firm.MvaSats)

        End If

    End Sub

    Private Sub cmdADelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdADelete.Click
        ' txtAID of 0 means no deviation has been clicked, and the user is told to pick one.
        If CDbl(txtAID.Text) > 0 Then
            If MessageBox.Show("Skal valgt avvik slettes fra ordre?", "Slett avvik?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                ' Deletes only the Avvik row, and the totals are not recomputed because deviations
                ' are not part of them.
                LabCon.Execute("Delete From Avvik Where ID=" & CLng(txtAID.Text))
                GridA.HoldFields()
                GridA.Rebind()
            End If
            txtAID.Text = 0
        Else
            MessageBox.Show("Velg avvik for sletting!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub cmdAPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAPrint.Click
        If CDbl(txtAID.Text) > 0 Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            ' Passes the selected deviation's ID and this order's ID to the deviation report.
            Rpt.AvviksKort(txtAID.Text, ID)
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Else
            MessageBox.Show("Velg avvik for utskrift!", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub


    Private Sub txtKNr_ButtonClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtKNr.ButtonClick
        'Klikk på KNr-knapp. Hent ny kunde fra KundeHenter
        Dim f As New frm_HentKunde

        f.Owner = Me
        f.ShowDialog()
        ' The dialog returns the chosen customer through Kunde.ID. A positive value replaces KID
        ' and the customer boxes, and Lagre stores the change.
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
        ' ID 0 is passed to frm_MatEndre. Afterwards only GridM is rebound and the totals are
        ' recomputed.
        f.ID = 0
        f.ShowDialog()

        GridM.HoldFields()
        GridM.Rebind()
        Summer()
    End Sub
End Class
