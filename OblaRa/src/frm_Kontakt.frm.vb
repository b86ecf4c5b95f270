' Shows one customer row from the shared recordset kRS in a Windows Form, lets the user edit it
' and writes it back. HentData copies fields into the controls; database nulls become empty text,
' or "0" in the discount boxes. cmdOK_Click first assigns a customer number when ID is 0, then
' calls LagreData, which adds or updates the row and reads the stored ID back. The shared ID
' decides whether a save adds or edits a row. LagreData reports failure to cmdOK_Click through
' bLagreFeil, and both load and save clear the shared IsDirty flag.
Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6.Support
Partial Friend Class frm_Kontakt
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Set True only by LagreData's error handler and reset at the start of each save; cmdOK_Click
	''' reads it to keep the form open after a failed save.
	''' </summary>
	Private bLagreFeil As Boolean

	Private Sub HentData()
		On Error GoTo ErrorHandler
		txtKundeNr.Text = IIf(IsDBNull(kRS.Fields("KundeNr").Value), "", kRS.Fields("KundeNr").Value)
		txtENavn.Text = IIf(IsDBNull(kRS.Fields("ENavn").Value), "", kRS.Fields("ENavn").Value)
		txtFNavn.Text = IIf(IsDBNull(kRS.Fields("FNavn").Value), "", kRS.Fields("FNavn").Value)
		txtTittel.Text = IIf(IsDBNull(kRS.Fields("Tittel").Value), "", kRS.Fields("Tittel").Value)
		txtFirma.Text = IIf(IsDBNull(kRS.Fields("Firma").Value), "", kRS.Fields("Firma").Value)
		txtKontakt.Text = IIf(IsDBNull(kRS.Fields("Kontakt").Value), "", kRS.Fields("Kontakt").Value)
		txtTlfPriv.Text = IIf(IsDBNull(kRS.Fields("TlfPriv").Value), "", kRS.Fields("TlfPriv").Value)
		txtMobil.Text = IIf(IsDBNull(kRS.Fields("Mobil").Value), "", kRS.Fields("Mobil").Value)
		txtTlf1.Text = IIf(IsDBNull(kRS.Fields("Tlf1").Value), "", kRS.Fields("Tlf1").Value)
		txtTlf2.Text = IIf(IsDBNull(kRS.Fields("Tlf2").Value), "", kRS.Fields("Tlf2").Value)
		txtAdr1.Text = IIf(IsDBNull(kRS.Fields("Adr1").Value), "", kRS.Fields("Adr1").Value)
		txtAdr2.Text = IIf(IsDBNull(kRS.Fields("Adr2").Value), "", kRS.Fields("Adr2").Value)
		txtPost.Text = IIf(IsDBNull(kRS.Fields("Post").Value), "", kRS.Fields("Post").Value)
		' The place name is not stored; it is looked up from the postcode on each load and stays
		' blank when Post is null.
		txtSted.Text = IIf(IsDBNull(kRS.Fields("Post").Value), "", FinnPostSted(kRS.Fields("Post").Value))
		txtLAdr1.Text = IIf(IsDBNull(kRS.Fields("LAdr1").Value), "", kRS.Fields("LAdr1").Value)
		txtLAdr2.Text = IIf(IsDBNull(kRS.Fields("LAdr2").Value), "", kRS.Fields("LAdr2").Value)
		txtLPost.Text = IIf(IsDBNull(kRS.Fields("LPost").Value), "", kRS.Fields("LPost").Value)
        txtLSted.Text = IIf(IsDBNull(kRS.Fields("LPost").Value), "", FinnPostSted(BStr(kRS.Fields("LPost").Value)))
		txtMerknad.Text = IIf(IsDBNull(kRS.Fields("Info").Value), "", kRS.Fields("Info").Value)
		txtEMail.Text = IIf(IsDBNull(kRS.Fields("EPost").Value), "", kRS.Fields("EPost").Value)
		chkRabattProd.Checked = kRS.Fields("RabProd").Value
		chkRabattSamle.Checked = kRS.Fields("RabSamle").Value
        ' Discount boxes show 0 rather than empty for null fields, so each of the five from, to
        ' and rate rows reads as zero when unset.
        txtFom_1.Text = IIf(IsDBNull(kRS.Fields("RabMin1").Value), 0, kRS.Fields("RabMin1").Value)
        txtFom_2.Text = IIf(IsDBNull(kRS.Fields("RabMin2").Value), 0, kRS.Fields("RabMin2").Value)
        txtFom_3.Text = IIf(IsDBNull(kRS.Fields("RabMin3").Value), 0, kRS.Fields("RabMin3").Value)
        txtFom_4.Text = IIf(IsDBNull(kRS.Fields("RabMin4").Value), 0, kRS.Fields("RabMin4").Value)
        txtFom_5.Text = IIf(IsDBNull(kRS.Fields("RabMin5").Value), 0, kRS.Fields("RabMin5").Value)
        txtTom_1.Text = IIf(IsDBNull(kRS.Fields("RabMax1").Value), 0, kRS.Fields("RabMax1").Value)
        txtTom_2.Text = IIf(IsDBNull(kRS.Fields("RabMax2").Value), 0, kRS.Fields("RabMax2").Value)
        txtTom_3.Text = IIf(IsDBNull(kRS.Fields("RabMax3").Value), 0, kRS.Fields("RabMax3").Value)
        txtTom_4.Text = IIf(IsDBNull(kRS.Fields("RabMax4").Value), 0, kRS.Fields("RabMax4").Value)
        txtTom_5.Text = IIf(IsDBNull(kRS.Fields("RabMax5").Value), 0, kRS.Fields("RabMax5").Value)
        txtRab_1.Text = IIf(IsDBNull(kRS.Fields("Rabatt1").Value), 0, kRS.Fields("Rabatt1").Value)
        txtRab_2.Text = IIf(IsDBNull(kRS.Fields("Rabatt2").Value), 0, kRS.Fields("Rabatt2").Value)
        txtRab_3.Text = IIf(IsDBNull(kRS.Fields("Rabatt3").Value), 0, kRS.Fields("Rabatt3").Value)
        txtRab_4.Text = IIf(IsDBNull(kRS.Fields("Rabatt4").Value), 0, kRS.Fields("Rabatt4").Value)
        txtRab_5.Text = IIf(IsDBNull(kRS.Fields("Rabatt5").Value), 0, kRS.Fields("Rabatt5").Value)
		' When Kreddager is null the box keeps whatever text it already held, unlike the other
		' fields, which are overwritten.
		If Not IsDBNull(kRS.Fields("Kreddager").Value) Then
			txtFaktDager.Text = kRS.Fields("Kreddager").Value
		End If
		'''PrisGruppe og KundeGruppe
        Dim i As Short
        ' Selects the first entry whose item data equals the stored group; if none matches, the
        ' selection is left as it was.
        For i = 0 To cboPrisGruppe.Items.Count - 1
            If VB6.GetItemData(cboPrisGruppe, i) = BNum(kRS.Fields("PrisGruppe").Value) Then
                cboPrisGruppe.SelectedIndex = i
                Exit For
            End If
        Next i
        For i = 0 To cboKundeGruppe.Items.Count - 1
            If VB6.GetItemData(cboKundeGruppe, i) = BNum(kRS.Fields("KundeGruppe").Value) Then
                cboKundeGruppe.SelectedIndex = i
                Exit For
            End If
        Next i
        txtRabOrdre.Text = IIf(IsDBNull(kRS.Fields("RabOrdre").Value), 0, kRS.Fields("RabOrdre").Value)
		' Cleared last so the values just loaded count as unchanged.
		IsDirty = False
		Exit Sub
' On error the controls filled before the failing field keep their new values, and IsDirty is not
' reset.
ErrorHandler: 
		MsgBox(ErrorToString(Err.Number))
		Err.Clear()
		
	End Sub
	Private Sub LagreData()
		Dim sTemp As String
		On Error GoTo ErrorHandler
		' Reset first so an earlier failure does not block this save.
		bLagreFeil = False
		sTemp = ""
		'''Kontrollerer om dette er et nytt kundeRec.
		If (ID <= 0) Then
			'''New kund record:
			kRS.AddNew()
			' The customer number is written only for a new row; CLng raises an error for
			' non-numeric text, which goes to the handler.
			kRS.Fields("KundeNr").Value = CLng(txtKundeNr.Text)
		End If
		kRS.Fields("ENavn").Value = BStr(txtENavn.Text)
		kRS.Fields("FNavn").Value = BStr(txtFNavn.Text)
		kRS.Fields("Tittel").Value = BStr(txtTittel.Text)
		' Firma is rebuilt from the two name fields rather than taken from txtFirma, so edits in
		' txtFirma are not saved. For example, ENavn "Hansen" and FNavn "Ola" give "Hansen Ola";
		' an empty ENavn gives " Ola", which Trim turns into "Ola".
		sTemp = ""
		If Len(txtENavn.Text) > 0 Then
            sTemp = sTemp & txtENavn.Text
        End If
		If Len(txtFNavn.Text) > 0 Then
			sTemp = sTemp & " " & txtFNavn.Text
		End If
		sTemp = Trim(sTemp)
		kRS.Fields("Firma").Value = sTemp
        ' Proper case turns "ola nordmann" into "Ola Nordmann".
        kRS.Fields("Kontakt").Value = StrConv(BStr(txtKontakt.Text), VbStrConv.ProperCase)
        kRS.Fields("TlfPriv").Value = BStr(txtTlfPriv.Text)
		kRS.Fields("Mobil").Value = BStr(txtMobil.Text)
		kRS.Fields("Tlf1").Value = BStr(txtTlf1.Text)
		kRS.Fields("Tlf2").Value = BStr(txtTlf2.Text)
        kRS.Fields("Adr1").Value = StrConv(txtAdr1.Text, VbStrConv.ProperCase)
        ' The text box is also rewritten so the form shows the same casing that was stored.
        txtAdr1.Text = StrConv(txtAdr1.Text, VbStrConv.ProperCase)
        kRS.Fields("Adr2").Value = StrConv(txtAdr2.Text, VbStrConv.ProperCase)
        txtAdr2.Text = StrConv(txtAdr2.Text, VbStrConv.ProperCase)

		' Postcodes are stored unchanged, without case conversion.
		kRS.Fields("Post").Value = BStr(txtPost.Text)
        kRS.Fields("LAdr1").Value = StrConv(txtLAdr1.Text, VbStrConv.ProperCase)
        txtLAdr1.Text = StrConv(txtLAdr1.Text, VbStrConv.ProperCase)
        kRS.Fields("LAdr2").Value = StrConv(txtLAdr2.Text, VbStrConv.ProperCase)
        txtLAdr2.Text = StrConv(txtLAdr2.Text, VbStrConv.ProperCase)

		kRS.Fields("LPost").Value = BStr(txtLPost.Text)
		kRS.Fields("Rabmin1").Value = BNum(txtFom_1.Text)
		kRS.Fields("Rabmin2").Value = BNum(txtFom_2.Text)
		kRS.Fields("Rabmin3").Value = BNum(txtFom_3.Text)
		kRS.Fields("Rabmin4").Value = BNum(txtFom_4.Text)
		kRS.Fields("Rabmin5").Value = BNum(txtFom_5.Text)
		kRS.Fields("Rabmax1").Value = BNum(txtTom_1.Text)
		kRS.Fields("Rabmax2").Value = BNum(txtTom_2.Text)
		kRS.Fields("Rabmax3").Value = BNum(txtTom_3.Text)
		kRS.Fields("Rabmax4").Value = BNum(txtTom_4.Text)
		kRS.Fields("Rabmax5").Value = BNum(txtTom_5.Text)
		kRS.Fields("Rabatt1").Value = BNum(txtRab_1.Text)
		kRS.Fields("Rabatt2").Value = BNum(txtRab_2.Text)
		kRS.Fields("Rabatt3").Value = BNum(txtRab_3.Text)
		kRS.Fields("Rabatt4").Value = BNum(txtRab_4.Text)
		kRS.Fields("Rabatt5").Value = BNum(txtRab_5.Text)
		kRS.Fields("Info").Value = BStr(txtMerknad.Text)
		kRS.Fields("EPost").Value = BStr(txtEMail.Text)
		kRS.Fields("RabProd").Value = chkRabattProd.Checked
		kRS.Fields("RabSamle").Value = chkRabattSamle.Checked
		kRS.Fields("Kreddager").Value = BNum(txtFaktDager.Text)
		' The group columns take the item data of the selected combo entries, the same values
		' HentData matches against.
		kRS.Fields("PrisGruppe").Value = VB6.GetItemData(cboPrisGruppe, cboPrisGruppe.SelectedIndex)
		kRS.Fields("KundeGruppe").Value = VB6.GetItemData(cboKundeGruppe, cboKundeGruppe.SelectedIndex)
		kRS.Fields("RabOrdre").Value = BNum(txtRabOrdre.Text)
		kRS.Update()
		' ID is read back after Update so a new row gets its key, and later saves edit it instead
		' of adding another.
		ID = kRS.Fields("ID").Value
		IsDirty = False
		Exit Sub
ErrorHandler: 
		MsgBox(ErrorToString(Err.Number))
		' Tells cmdOK_Click not to close the form.
		bLagreFeil = True
		Err.Clear()
		
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
		
	End Sub
	
	Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
		Call Blank()
		' With ID 0, the next OK assigns a new customer number and adds a row.
		ID = 0
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrorHandler
		' Only exactly 0 gets a new number; a negative ID still makes LagreData add a row, using
		' whatever txtKundeNr holds.
		If ID = 0 Then
			txtKundeNr.Text = NesteKundeNr()
			' Processes pending window messages so the new number is shown before the save.
			System.Windows.Forms.Application.DoEvents()
		End If
		LagreData()
		' On failure the form stays open with the user's input intact.
		If bLagreFeil Then Exit Sub
		
		' Both flags are set only after a successful save and are not cleared here.
		bUpdateTannlegeGridMain = True
		bUpdateTannlegeGridTann = True
		
		Me.Close()
		Exit Sub
ErrorHandler: 
		MsgBox(ErrorToString(Err.Number))
		Err.Clear()
	End Sub
End Class
