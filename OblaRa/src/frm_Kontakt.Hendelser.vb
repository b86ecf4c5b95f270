' Event handling for a customer contact form: it loads one Kontakt row or prepares a new one,
' shows per-year invoice and order totals for that customer, lists the customer's TSkjema orders
' in nGrid, and saves through LagreData. The form-level ID chooses the mode: 0 means a new
' registration, which gets txtKundeNr from NestePasNr on first save, while a positive value loads
' that row into kRS. Most input change handlers set IsDirty, and Load clears it only after fields,
' combos and totals are filled, so a freshly opened form starts clean. The totals come from
' Return_Number, which turns one SUM query into Standard-formatted text.
Imports Microsoft.VisualBasic.Compatibility

Partial Friend Class frm_Kontakt
	Inherits System.Windows.Forms.Form

	
	Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        ' A blank txtFirma blocks the save entirely, before any number is assigned or data
        ' written.
        If Len(txtFirma.Text) = 0 Then
            MsgBox("Firmanavn kan ikke være blank.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' ID 0 marks a record not yet saved, so it gets its number before LagreData writes the
        ' fields; an existing record keeps the number it already has.
        If ID = 0 Then
            txtKundeNr.Text = NestePasNr()
            ' Pending UI events are processed here so the new txtKundeNr text and its change
            ' events settle before LagreData reads the form.
            System.Windows.Forms.Application.DoEvents()
        End If
        LagreData()
        ' Errors from the focus call are ignored so a failing Focus cannot raise after the data
        ' has already been saved.
        On Error Resume Next
        txtKontakt.Focus()
	End Sub
    Private Sub cmdSaveNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSaveNew.Click
        If Len(txtFirma.Text) = 0 Then
            MsgBox("Firmanavn kan ikke være blank.", MsgBoxStyle.Critical)
            Exit Sub
        End If
        ' Same validation and numbering as cmdSave; the difference is what follows the save.
        If ID = 0 Then
            txtKundeNr.Text = NestePasNr()
            System.Windows.Forms.Application.DoEvents()
        End If
        LagreData()
        ' After saving, the form is cleared and ID reset to 0, so the next save on this form is
        ' treated as a new registration and draws a fresh number.
        Blank()
        ID = 0
        On Error Resume Next
        txtKontakt.Focus()
    End Sub
	Private Sub frm_Kontakt_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		' Any error during loading shows its text and leaves the form open in whatever state it
		' reached; IsDirty is then not reset.
		On Error GoTo Feil
		
		' The combo lists are filled before HentData runs, and selecting their first items fires
		' their change handlers, which is one reason IsDirty is cleared at the end.
		Set_Cbo()
		
		kRS = New ADODB.Recordset
        If ID > 0 Then
            ' With a positive ID only the matching row is opened; the dynamic cursor with
            ' optimistic locking keeps kRS updatable for later use.
            kRS.Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            HentData()
            ' The title shows the Firma value in brackets when it has text, otherwise just the
            ' plain title.
            If Len(kRS.Fields("Firma").Value) > 0 Then
                Me.Text = "Kunde - [" & BStr(kRS.Fields("Firma").Value) & "]"
            Else
                Me.Text = "Kunde"
            End If
        Else
            ' For a new registration the whole Kontakt table is opened, with no row loaded into
            ' the fields.
            kRS.Open("Select * From Kontakt", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Me.Text = "Kunde - [Ny registrering]"
            txtFaktDager.Text = 0
        End If
        ' Totals are loaded in both modes; for ID 0 HentStatData replaces the key by -1.
        HentStatData()

        nGrid.DatabaseName = ConStr
        ' The grid shows this customer's orders with their status text, newest JobbNr first; the
        ' LEFT JOIN keeps orders whose StatusID has no OrdreStatus row. With ID 0 it filters on
        ' KID = 0.
        nGrid.RecordSource = "SELECT TSkjema.ID, TSkjema.KID, TSkjema.JobbNr, TSkjema.Arbeid, TSkjema.PasNavn, TSkjema.Sum, TSkjema.Innmeldt, TSkjema.Ferdig, OrdreStatus.Status FROM TSkjema LEFT JOIN OrdreStatus ON TSkjema.StatusID = OrdreStatus.StatusID WHERE(((TSkjema.KID) = " & ID & ")) ORDER BY TSkjema.JobbNr DESC"
        nGrid.HoldFields()
        nGrid.Rebind()

        ' Cleared last because the text, combo and grid setup above all fire handlers that set
        ' IsDirty to True.
        IsDirty = False
        Exit Sub
Feil: 
		MsgBox(ErrorToString(Err.Number))
		
		Exit Sub
	End Sub
	Private Sub txtAdr1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdr1.Leave
		' Any departure from txtAdr1, including a mouse click on another control, sends focus to
		' txtAdr2.
		txtAdr2.Focus()
	End Sub
	
	Private Sub txtAdr1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdr1.TextChanged
		IsDirty = True
	End Sub
	Private Sub txtAdr2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtAdr2.TextChanged
		IsDirty = True
	End Sub
	
	Private Sub txtFirma_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtFirma.TextChanged
        IsDirty = True
	End Sub

    Private Sub txtMerknad_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMerknad.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtMobil_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMobil.TextChanged
        IsDirty = True
    End Sub
	Private Sub txtPost_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPost.TextChanged
        IsDirty = True
        ' Only a four-character value triggers the FinnPostSted lookup; anything else empties
        ' txtSted. Typing "0150" one key at a time clears txtSted on the first three keys and
        ' looks up on the fourth.
        If Len(txtPost.Text) = 4 Then
            txtSted.Text = FinnPostSted(txtPost.Text)
        Else
            txtSted.Text = ""
        End If
	End Sub
	Private Sub txtSted_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtSted.TextChanged
        IsDirty = True
    End Sub
	Private Sub txtTlf1_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTlf1.TextChanged
        IsDirty = True
    End Sub
	Private Sub txtTlf2_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTlf2.TextChanged
        IsDirty = True
    End Sub
	
	Private Sub txtTlfPriv_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtTlfPriv.TextChanged
        IsDirty = True
    End Sub
    Private Sub Set_Cbo()

        cboPrisGruppe.Items.Clear()
        ' The second argument is the item's stored value, so the price groups carry 1 to 3 while
        ' the list index runs 0 to 2.
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris1", 1))
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris2", 2))
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris3", 3))
        cboPrisGruppe.SelectedIndex = 0

        cboKundeGruppe.Items.Clear()
        ' The customer groups store the KundeGruppe values rather than their list positions.
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 0", KundeGruppe.Gruppe0))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 1", KundeGruppe.Gruppe1))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 2", KundeGruppe.Gruppe2))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 3", KundeGruppe.Gruppe3))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 4", KundeGruppe.Gruppe4))
        cboKundeGruppe.SelectedIndex = 0
    End Sub

    Private Sub cboPrisGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrisGruppe.SelectedIndexChanged
        IsDirty = True
    End Sub

    Private Sub chkRabattProd_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRabattProd.CheckedChanged
        IsDirty = True
    End Sub

    Private Sub chkRabattSamle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkRabattSamle.CheckedChanged
        IsDirty = True
    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to txtFaktDager, which Load sets to 0 for new
    ''' records.
    ''' </summary>
    Private Sub txtKredDag_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFaktDager.TextChanged
        IsDirty = True
    End Sub

    Private Sub nGrid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles nGrid.DblClick
        ' Errors from opening the note are ignored. If the row cannot be read, no note is opened.
        On Error Resume Next
        Dim frm As New frm_Nota
        Dim row As GridEX20.JSRowData
        ' The row data of the current grid row is read, and its value at index 1 becomes the ID of
        ' the frm_Nota dialog.
        row = nGrid.GetRowData(nGrid.Row)
        frm.ID = row.Value(1)
        ' A failure reading the row leaves Err set; the unused dialog is disposed and nothing is
        ' opened.
        If Err.Number <> 0 Then
            frm.Dispose()
            Exit Sub
        End If
        frm.ShowDialog()
        frm.Dispose()
        ' The grid query is run again after the dialog closes so changes made in it show in the
        ' list.
        nGrid.HoldFields()
        nGrid.Rebind()
    End Sub

    ''' <summary>
    ''' Returns the number of rows the query yields, not a summed value; on failure it shows the
    ''' error and returns 0.
    ''' </summary>
    Private Function ReturnNumber(ByVal sql As String) As Double

        Dim valueRS_ As New ADODB.Recordset

        On Error GoTo Feil

        valueRS_.Open(sql, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If Not valueRS_.EOF Then
            ' Moving to the last record makes the recordset visit every row, so RecordCount
            ' reflects the full result.
            valueRS_.MoveLast()
            ReturnNumber = BNum(valueRS_.RecordCount)
        Else
            ReturnNumber = 0
        End If

        valueRS_.Close()
        valueRS_ = Nothing

        Exit Function
Feil:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        ReturnNumber = 0
    End Function

    Private Sub txtLAdr1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLAdr1.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtLAdr2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLAdr2.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtLPost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLPost.TextChanged
        IsDirty = True
        If Len(txtLPost.Text) = 4 Then
            txtLSted.Text = FinnPostSted(txtLPost.Text)
        Else
            txtLSted.Text = ""
        End If
    End Sub

    Private Sub txtLSted_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtLSted.TextChanged
        IsDirty = True
    End Sub

    Private Sub cboKundeGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKundeGruppe.SelectedIndexChanged
        IsDirty = True
    End Sub

    Private Sub HentStatData()

        ' Both years are taken from the current clock, and each total below is computed once for
        ' iYear and once for lYear.
        Dim iYear, lYear As Integer, LngID As Long
        iYear = Format(Now, "yyyy")
        lYear = Format(DateAdd(DateInterval.Year, -1, Now), "yyyy")
        LngID = ID
        ' An unsaved contact has ID 0, so the queries filter on KID = -1 instead of 0.
        If LngID = 0 Then LngID = -1

        txtDato_1.Text = iYear
        txtDato_2.Text = lYear

        '        Fakturert - hoved
        txtFakturert_1.Text = Return_Number("SELECT Sum(Faktura.Hon) AS SumOfField FROM Faktura WHERE (((Faktura.KID)=" & LngID & ") AND ((Faktura.Dato) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & "))")
        txtFakturert_2.Text = Return_Number("SELECT Sum(Faktura.Hon) AS SumOfField FROM Faktura WHERE (((Faktura.KID)=" & LngID & ") AND ((Faktura.Dato) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & "))")

        '        Inbetalt - hoved
        txtInnbetalt_1.Text = Return_Number("SELECT SUM(Hon) AS SumOfField FROM Journal WHERE (KID = " & LngID & ") AND (Dato BETWEEN " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND (Kode = 1020 OR Kode = 1030 OR Kode = 1040 OR Kode = 3120) ")
        txtInnbetalt_2.Text = Return_Number("SELECT SUM(Hon) AS SumOfField FROM Journal WHERE (KID = " & LngID & ") AND (Dato BETWEEN " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND (Kode = 1020 OR Kode = 1030 OR Kode = 1040 OR Kode = 3120) ")

        ' The invoiced and paid texts are passed through BNum and added, then formatted again; for
        ' example 1 500,00 and 300,00 give 1 800,00.
        txtUte_1.Text = Format(BNum(txtFakturert_1.Text) + BNum(txtInnbetalt_1.Text), "Standard")
        txtUte_2.Text = Format(BNum(txtFakturert_2.Text) + BNum(txtInnbetalt_2.Text), "Standard")

        '        Forfalt 
        txtForfalt_1.Text = Return_Number("SELECT Sum(Faktura.Hon) AS SumOfField FROM Faktura WHERE (((Faktura.Forfall)<" & sqlDato(Format(Now, "dd.MM.") & iYear) & ") AND ((Faktura.Betalt)=0) AND ((Faktura.KID)=" & LngID & "))")
        txtForfalt_2.Text = Return_Number("SELECT Sum(Faktura.Hon) AS SumOfField FROM Faktura WHERE (((Faktura.Forfall)<" & sqlDato(Format(DateAdd(DateInterval.Year, -1, Now), "dd.MM.yyyy")) & ") AND ((Faktura.Betalt)=0) AND ((Faktura.KID)=" & LngID & "))")

        ' Order totals below sum TSkjema.Sum for this customer by Innmeldt year, one Ordrestatus
        ' value per field.
        txtKlar_1.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nKlarTilFakturering & "))")
        txtKlar_2.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nKlarTilFakturering & "))")

        txtInnmeldt_1.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nInnmeldt & "))")
        txtInnmeldt_2.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nInnmeldt & "))")

        ' Orders with status nPaabegynt are added to the nInnmeldt total read back from the text
        ' box, so txtInnmeldt shows both statuses together; the other order fields stay one status
        ' each.
        txtInnmeldt_1.Text = Format(BNum(txtInnmeldt_1.Text) + Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nPaabegynt & "))"), "Standard")
        txtInnmeldt_2.Text = Format(BNum(txtInnmeldt_2.Text) + Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nPaabegynt & "))"), "Standard")

        '        Omgjøring
        txtOmgjoring_1.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nOmgjoring & "))")
        txtOmgjoring_2.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nOmgjoring & "))")

        txtPristilbud_1.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & iYear) & " And " & sqlDato("31.12." & iYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nPrisTilbud & "))")
        txtPristilbud_2.Text = Return_Number("SELECT Sum(TSkjema.Sum) AS SumOfField FROM TSkjema WHERE (((TSkjema.KID)=" & LngID & ") AND ((TSkjema.Innmeldt) Between " & sqlDato("01.01." & lYear) & " And " & sqlDato("31.12." & lYear) & ") AND ((TSkjema.StatusID)=" & Ordrestatus.nPrisTilbud & "))")

    End Sub

    ''' <summary>
    ''' Always returns Standard-formatted text: the SumOfField value, or 0 when there is no row,
    ''' when SUM yields NULL for zero matching rows, or when any exception occurs. Unlike
    ''' ReturnNumber it shows no message.
    ''' </summary>
    Private Function Return_Number(ByVal sql As String) As String
        Try
            Dim valueRS_ As New ADODB.Recordset

            valueRS_.Open(sql, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not valueRS_.EOF Then
                Return_Number = Format(IIf(IsDBNull(valueRS_.Fields("SumOfField").Value), 0, valueRS_.Fields("SumOfField").Value), "Standard")
            Else
                Return_Number = Format(0, "Standard")
            End If
            valueRS_.Close()
        Catch ex As Exception
            Return_Number = Format(0, "Standard")
        End Try
    End Function

    Private Sub txtFom_1_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_1.Leave
        ' IsNumeric also rejects an empty box, so the user is returned to txtFom_1 until it holds
        ' a number.
        If Not IsNumeric(txtFom_1.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtFom_1.Focus()
            Exit Sub
        End If

    End Sub

    Private Sub txtFom_2_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_2.Leave
        If Not IsNumeric(txtFom_2.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtFom_2.Focus()
            Exit Sub
        End If
        ' A nonzero txtFom_2 must not fall below txtTom_1: with txtTom_1 at 500, a value of 400 is
        ' rejected, while 0 and 500 pass. Because And evaluates both sides, BNum is called for
        ' every comparison.
        If BNum(txtFom_2.Text) <> 0 And BNum(txtFom_2.Text) < BNum(txtTom_1.Text) Then
            MessageBox.Show("Fra beløp må være større enn: " & BNum(txtTom_1.Text), "", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
            txtFom_2.Focus()
            Exit Sub
        End If

    End Sub
End Class
