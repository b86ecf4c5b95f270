''' <summary>
''' Copies a job from a separate Access (Jet) database file into the main database reached through
''' LabCon. Import opens the file, then either adds the file's first customer as a new Kontakt row
''' or uses an existing one. It then copies each TSkjema row together with its TJournal rows, giving
''' every form a fresh job number. Finally it adds one entry to Jr.rs for the import. The new job
''' numbers are also written back into the source file's TSkjema rows.
''' </summary>
Friend Class cls_Import
	
	
	''' <summary>
	''' When KID is 0 and Ny is True, the file's customer is added as new. Otherwise KID must match
	''' a Kontakt row in LabCon, or the import stops with a message. For example, KID 0 with Ny
	''' False looks up ID 0.
	''' </summary>
	Public Sub Import(ByRef FilNavn As String, ByRef KID As Integer, ByRef Ny As Boolean)
		Dim I As Short
		Dim JobbNr As Integer
		Dim KundeID As Integer
               Dim FilFirma As String
		Dim KunData As Boolean
		Dim Temp As String = ""
		Dim ReturneringID As Integer
		Dim rsKunde As New ADODB.Recordset
		Dim rsTSkjema As New ADODB.Recordset
		Dim rsTJournal As New ADODB.Recordset
               Dim rsKunde2 As New ADODB.Recordset
               Dim rsTSkjema2 As New ADODB.Recordset
               Dim rsTJournal2 As New ADODB.Recordset
               Dim Conn2 As New ADODB.Connection
		
		' Uses a client-side cursor over the MSDataShape provider, with the file path inserted
		' directly into the connection string.
		Conn2.ConnectionString = "Provider=MSDataShape;Data Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & FilNavn & ";Persist Security Info=False"
		Conn2.CursorLocation = ADODB.CursorLocationEnum.adUseClient
		Conn2.Open()
		Try
		
		If rsKunde.State Then
			rsKunde.Close()
		End If
		
               ' An empty Kontakt table in the file gives an empty FilFirma and a ReturneringID of 0.
               rsKunde.Open("Select * From Kontakt;", Conn2, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
               ' Only the first Kontakt row of the file is read.
               If Not rsKunde.EOF Then
                       FilFirma = BStr(rsKunde.Fields("Firma").Value)
                       ReturneringID = BNum(rsKunde.Fields("RID").Value)
               Else
                       FilFirma = ""
                       ReturneringID = 0
               End If

		rsKunde.Close()

		If (KID = 0) And (Ny) Then
			If rsKunde.State Then
				rsKunde.Close()
			End If
			' Opened updatable because the KundeNr value is assigned on this source row before the
			' copy.
			rsKunde.Open("Select * From Kontakt", Conn2, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If Not rsKunde.EOF Then
				If rsKunde2.State Then
					rsKunde2.Close()
				End If
				rsKunde2.Open("Select * From Kontakt", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
				
				rsKunde2.AddNew()
				
				' Fields are copied by position, so both Kontakt tables must have the same column
				' order. KundeNr gets a fresh number from NestePasNr, which then flows into the
				' copy.
				For I = 0 To rsKunde.Fields.Count - 1
					If UCase(rsKunde.Fields(I).Name) = UCase("KundeNr") Then
						rsKunde.Fields(I).Value = NestePasNr
					End If
					' ID is skipped so the main database assigns its own key. That key is read
					' back after Update.
					If rsKunde.Fields(I).Name <> "ID" Then
						rsKunde2.Fields(I).Value = rsKunde.Fields(I).Value
					End If
				Next I
				
				rsKunde2.Update()
				KundeID = rsKunde2.Fields("ID").Value
				
				KunData = True
			End If
		Else
			If rsKunde.State Then
				rsKunde.Close()
			End If
			rsKunde.Open("Select * From Kontakt Where ID=" & KID, LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			If Not rsKunde.EOF Then
				KundeID = rsKunde.Fields("ID").Value
				KunData = True
			Else
				KunData = False
			End If
		End If
		
		
		If KunData Then
			rsTSkjema2.Open("Select * From TSkjema", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
               rsTJournal2.Open("Select * From TJournal", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			rsTSkjema.Open("Select * From TSkjema", Conn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
			' Each source form gets its own NesteJobb number. After the loop, JobbNr and Temp hold
			' the values from the last form.
			If Not rsTSkjema.EOF Then
				Do Until rsTSkjema.EOF
					JobbNr = NesteJobb
					rsTSkjema2.AddNew()
					
					' This is also a positional copy, so the TSkjema layouts must match. Temp
					' keeps the PasNavn of the form being copied.
					For I = 0 To rsTSkjema.Fields.Count - 1
						If rsTSkjema.Fields(I).Name <> "ID" Then
							rsTSkjema2.Fields(I).Value = rsTSkjema.Fields(I).Value
							If rsTSkjema.Fields(I).Name = "PasNavn" Then
								Temp = BStr(rsTSkjema2.Fields(I).Value)
							End If
						End If
					Next I
					
					' WID, KID and Jobbnr overwrite the values copied from the file.
					rsTSkjema2.Fields("WID").Value = Wkr.ID
					rsTSkjema2.Fields("KID").Value = KundeID
					rsTSkjema2.Fields("Jobbnr").Value = JobbNr
					
					rsTSkjema2.Update()
					
					' Writes the new job number back into the source file's form row.
					rsTSkjema.Fields("Jobbnr").Value = JobbNr
					rsTSkjema.Update()
                           If rsTJournal.State Then
                               rsTJournal.Close()
                           End If
					
					' Selects the journal rows of the current source form by its file-side ID.
					rsTJournal.Open("Select * From TJournal Where SkjemaID=" & rsTSkjema.Fields("ID").Value, Conn2, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
					If Not rsTJournal.EOF Then
						Do Until rsTJournal.EOF
							rsTJournal2.AddNew()
							For I = 0 To rsTJournal.Fields.Count - 1
								If rsTJournal.Fields(I).Name <> "ID" Then
									rsTJournal2.Fields(I).Value = rsTJournal.Fields(I).Value
								End If
							Next I
							
							' Relinks each copied journal row to the new form's ID, which the main
							' database assigned on Update.
							rsTJournal2.Fields("SkjemaID").Value = rsTSkjema2.Fields("ID").Value
							rsTJournal2.Update()
							
							rsTJournal.MoveNext()
						Loop 
					End If

					rsTSkjema.MoveNext()
				Loop 
                       ' Adds only one entry for the whole import, using the last form. For
                       ' example, if NesteJobb yields 101 and then 102, the text reads
                       ' "Teknikerskjema nr. 102", plus the patient name when present. Jr.rs must
                       ' already be open.
                       Jr.rs.AddNew()
                       Jr.rs.Fields("Dato").Value = dFormat(DateAndTime.Now)
                       Jr.rs.Fields("Kode").Value = oKodeTSkjema
                       Jr.rs.Fields("Status").Value = "T"
                       Jr.rs.Fields("WID").Value = Wkr.ID
                       Jr.rs.Fields("Fakturert").Value = True
                       Jr.rs.Fields("Hon").Value = System.DBNull.Value
                       Jr.rs.Fields("Pris").Value = 0

                       If Len(Temp) > 0 Then
                           Jr.rs.Fields("Tekst").Value = "Teknikerskjema nr. " & JobbNr & " - " & Temp
                       Else
                           Jr.rs.Fields("Tekst").Value = "Teknikerskjema nr. " & JobbNr
                       End If

                       Jr.rs.Fields("KID").Value = KundeID
                       Jr.rs.Fields("Jobbnr").Value = JobbNr
                       Jr.rs.Fields("TSkjemaID").Value = rsTSkjema2.Fields("ID").Value
                       Jr.rs.Update()

			End If
			rsTSkjema.Close()
			rsTSkjema2.Close()
			rsTJournal2.Close()
			' JobbNr is 0 here when the file holds no TSkjema rows.
			MsgBox("Importen er ferdig!" & vbCrLf & vbCrLf & "Jobben har fått nummer: " & JobbNr, MsgBoxStyle.Information)
		Else
			MsgBox("Importen ble avbrutt." & vbCrLf & "Prøv igjen!", MsgBoxStyle.Critical)
		End If
		Finally
			' The file connection is closed on both the success path and the error path.
			Conn2.Close()
		End Try
		
	End Sub
End Class
