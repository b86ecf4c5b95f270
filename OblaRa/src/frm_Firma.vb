' Edits the company record in the Company table through ADODB on the shared connection LabCon.
' Load opens a keyset recordset that stays in rs for the form's lifetime, fills the boxes from it,
' and extracts the stored logo to a disk file for display. Text-change handlers set IsDirty, and
' OK then validates the name, asks before saving, writes every field inside a transaction,
' refreshes Firm and sets Success. Adding or deleting the logo writes at once to the row with ID =
' Firm.ID through its own recordset, outside OK's transaction, so Cancel does not undo it. Both
' close paths delete the extracted logo file.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class frm_Firma
    Inherits System.Windows.Forms.Form
	''' <summary>
	''' Opened in Load and kept open so cmdOK can write through it; it sits at EOF only when Company
	''' had no rows.
	''' </summary>
	Dim rs As Recordset
	''' <summary>
	''' Becomes True only after a committed save; stays False on Cancel, when nothing changed, or
	''' when the save is declined.
	''' </summary>
	Public Success As Boolean
	''' <summary>
	''' Path of the logo file extracted by Firm.GetLogoFromDatabase; it may be empty when there is
	''' no logo.
	''' </summary>
	Dim DiskFile As String
	Dim IsDirty As Boolean = False
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        Try
            ' Errors are ignored because DiskFile can be empty or the file already gone.
            Kill(DiskFile)
        Catch ex As Exception
        End Try
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        ' Trimming both ends rejects whitespace-only names, e.g. "   " gives length 0.
        If Len(LTrim$(RTrim$(txtNavn.Text))) = 0 Then
            MsgBox("Firmanavn kan ikke være blankt.", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' Without changes the form closes with no prompt, but the logo file is still deleted
        ' below.
        If IsDirty Then
            If MsgBox("Lagre endringer?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                ' A failure rolls back and rethrows, which skips the Firm refresh, Success, file
                ' deletion and Close.
                LabCon.BeginTrans()
                Try

                ' An empty table gets its first row here; otherwise the row loaded in Load is
                ' edited.
                If rs.EOF Then
                    rs.AddNew()
                End If
                ' Proper case capitalises each word, e.g. "storgata 5b" becomes "Storgata 5B";
                ' only name and address lines are converted.
                rs.Fields("Navn").Value = StrConv(txtNavn.Text, vbProperCase)
                rs.Fields("Adr1").Value = StrConv(txtAdr1.Text, vbProperCase)
                rs.Fields("Adr2").Value = StrConv(txtAdr2.Text, vbProperCase)
                rs.Fields("Post").Value = BStr(txtPost.Text)
                rs.Fields("Sted").Value = BStr(txtSted.Text)
                rs.Fields("Telefon1").Value = BStr(txtTlf1.Text)
                rs.Fields("Telefon2").Value = BStr(txtTlf2.Text)
                rs.Fields("Telefax").Value = BStr(txtFax.Text)
                rs.Fields("Orgnr").Value = BStr(txtOrgNr.Text)
                rs.Fields("EPost").Value = BStr(txtEmail.Text)
                rs.Fields("Bankgiro").Value = BStr(txtBankgiro.Text)
                rs.Fields("Postgiro").Value = BStr(txtPostgiro.Text)
                rs.Fields("FaktDager").Value = BNum(txtFaktDager.Text)
                rs.Fields("FaktGebyr").Value = BNum(txtFaktGebyr.Text)
                rs.Fields("PurreDager").Value = BNum(txtPurredager.Text)
                rs.Fields("InkassoDager").Value = BNum(txtInkassodager.Text)
                rs.Fields("BankDager").Value = BNum(txtBankdager.Text)
                rs.Fields("Mvasats").Value = BNum(txtMva.Text)
                rs.Fields("FakturaTekst").Value = BStr(txtFakturaTekst.Text)
                rs.Fields("Niom").Value = BStr(txtNDC.Text)
                rs.Fields("Deklarasjon").Value = BStr(txtDeklarasjon.Text)
                rs.Fields("UseOcr").Value = chkUseOcr.Checked
                rs.Update()

                LabCon.CommitTrans()
                Catch
                    LabCon.RollbackTrans()
                    Throw
                End Try

                ' Runs only after the commit.
                Firm.SettFirmaInfo()
                Success = True

            End If
        End If
        Try
            Kill(DiskFile)
        Catch ex As Exception
        End Try
        Me.Close()


    End Sub

	Private Sub frm_Firma_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

		' A failing step, such as assigning a Null field to a Text property, is skipped and
		' loading continues with the next line.
		On Error Resume Next
		rs = New Recordset
		' Keyset with optimistic locking makes the recordset updatable for cmdOK; with no WHERE
		' clause the first returned row is used.
		rs.Open("Select * From Company", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

		If Not rs.EOF Then
			Me.txtNavn.Text = rs.Fields("Navn").Value
			Me.txtAdr1.Text = rs.Fields("Adr1").Value
			Me.txtAdr2.Text = rs.Fields("Adr2").Value
			Me.txtPost.Text = rs.Fields("Post").Value
			Me.txtSted.Text = rs.Fields("Sted").Value
			Me.txtTlf1.Text = rs.Fields("Telefon1").Value
			Me.txtTlf2.Text = rs.Fields("Telefon2").Value
			Me.txtFax.Text = rs.Fields("Telefax").Value
			Me.txtOrgNr.Text = rs.Fields("Orgnr").Value
			Me.txtEmail.Text = rs.Fields("EPost").Value
			Me.txtBankgiro.Text = BStr(rs.Fields("Bankgiro").Value)
			Me.txtPostgiro.Text = BStr(rs.Fields("Postgiro").Value)
			Me.txtFaktDager.Text = CStr(BNum(rs.Fields("FaktDager").Value))
			Me.txtFaktGebyr.Text = CStr(BNum(rs.Fields("FaktGebyr").Value))
			Me.txtPurredager.Text = CStr(BNum(rs.Fields("PurreDager").Value))
			Me.txtInkassodager.Text = CStr(BNum(rs.Fields("InkassoDager").Value))
			Me.txtBankdager.Text = CStr(BNum(rs.Fields("BankDager").Value))
			Me.txtMva.Text = CStr(BNum(rs.Fields("Mvasats").Value))
			Me.txtFakturaTekst.Text = BStr(rs.Fields("FakturaTekst").Value)
			Me.txtNDC.Text = BStr(rs.Fields("Niom").Value)
			Me.txtDeklarasjon.Text = BStr(rs.Fields("Deklarasjon").Value)
			' A Null flag shows as unchecked.
			Me.chkUseOcr.Checked = IIf(IsDBNull(rs.Fields("UseOcr").Value), False, rs.Fields("UseOcr").Value)
		End If

		' An empty path means no picture is loaded.
		DiskFile = Firm.GetLogoFromDatabase()
		If Len(DiskFile) > 0 Then
			ShowPicture(DiskFile)
		End If


	End Sub

	Private Sub txtPost_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPost.TextChanged
		IsDirty = True
		' Only a 4-character postal code triggers the place lookup; any other length clears Sted,
		' so typing "0150" fills it and deleting one digit empties it.
		If Len(txtPost.Text) = 4 Then
			txtSted.Text = FinnPostSted(txtPost.Text)
		Else
			txtSted.Text = ""
		End If
	End Sub

	Private Sub ShowPicture(ByVal Filename As String)
		' Loads from DiskFile rather than the parameter; both callers pass DiskFile.
		imgLogo.LoadAsync(DiskFile)
	End Sub


	Private Sub SavePicture()

		Dim FileS As String = ""
		Dim dlg = New System.Windows.Forms.OpenFileDialog()
		dlg.Title = "Hent Bilde"
		dlg.FileName = ""
		dlg.Filter = "Bildefiler (*.jpg;*.gif)|*.jpg;*.gif|Alle filer (*.*)|*.*"
		dlg.FilterIndex = 0
		dlg.ShowDialog()

		' Only a path that Dir$ reports as an existing file is used, so FileS stays empty and
		' nothing is written otherwise.
		If Dir$(dlg.FileName, FileAttribute.Normal) <> "" Then
			FileS = dlg.FileName
		End If

		If Len(FileS) > 0 Then
			Dim rs = New ADODB.Recordset
			' A separate recordset for the current firm's row, so the logo is stored immediately
			' and independently of IsDirty and OK.
			rs.Open("Select * From Company Where ID=" & Firm.ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
			If rs.EOF = False Then
				Dim BS = New ADODB.Stream
				' A binary stream loads the whole file so Read returns all its bytes for the Logo
				' field.
				BS.Type = ADODB.StreamTypeEnum.adTypeBinary
				BS.Open()
				BS.LoadFromFile(FileS)
				rs.Fields("Logo").Value = BS.Read
				rs.Update()
				BS.Close()
			End If
			rs.Close()

		End If

	End Sub

	Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
		SavePicture()
		' Re-extracts from the database so the shown picture reflects what was actually stored.
		DiskFile = Firm.GetLogoFromDatabase()
		If Len(DiskFile) > 0 Then
			ShowPicture(DiskFile)
		End If
	End Sub

	Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
		On Error GoTo err_

		' Button2 makes No the default, so pressing Enter does not delete.
		If MessageBox.Show("Skal logo slettes?", "Slett logo?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then DeletePicture()
		Exit Sub

err_:
		' Errors are shown with number and description instead of propagating out of the click
		' handler.
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()

	End Sub

	Private Sub DeletePicture()
		Dim rs = New ADODB.Recordset
		rs.Open("Select * From Company Where ID=" & Firm.ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
		If rs.EOF = False Then
			' DBNull clears the stored logo while keeping the row.
			rs.Fields("Logo").Value = System.DBNull.Value
			rs.Update()
		End If
		rs.Close()
		' Clears the displayed picture so it matches the emptied field.
		imgLogo.Image = Nothing

		Try
			Kill(DiskFile)
		Catch ex As Exception
		End Try
	End Sub

	''' <summary>
	''' Change handlers only flag the form as modified; the actual write happens in cmdOK_Click.
	''' </summary>
	Private Sub txtAdr1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdr1.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtAdr2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtAdr2.TextChanged
		IsDirty = True
	End Sub
	
	Private Sub txtTlf1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTlf1.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtTlf2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTlf2.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtFax_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFax.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtOrgNr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOrgNr.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtBankgiro_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBankgiro.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtFaktDager_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFaktDager.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtPurredager_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPurredager.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtBankdager_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBankdager.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtMva_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMva.TextChanged
		IsDirty = True
	End Sub

	Private Sub chkUseOcr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseOcr.CheckedChanged
		IsDirty = True
	End Sub

	Private Sub txtEmail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEmail.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtFakturaTekst_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFakturaTekst.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtDeklarasjon_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDeklarasjon.TextChanged
		IsDirty = True
	End Sub

	Private Sub txtFaktGebyr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFaktGebyr.TextChanged
		IsDirty = True
	End Sub

End Class
