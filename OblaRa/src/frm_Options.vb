' Copies reference tables from an Options.mdb Access database in the application folder into the
' database reached through mod_Main.LabCon. Oppdater opens its own connection in OptCon and, for
' each ticked checkbox, walks a source table and writes each row to the destination: Fylke and
' PostNr rows are updated or added by key, while FargeSkala rows are only added when missing. When
' FirstTime is set, the Activated handler ticks the first two boxes and runs the update
' unattended, and the form then closes itself. Otherwise the user starts the update with cmdOK
' after confirming. Progress shows in Pb1 and in lblMerk labels, which take their text from lblPil
' and lblHake.
Option Strict Off
Option Explicit On
Friend Class frm_Options
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' When True, activation starts the update without asking, and Oppdater closes the form once it
	''' finishes.
	''' </summary>
	Public FirstTime As Boolean


	Private Sub Oppdater()
		' Any failure below jumps to Err_, which shows the message, closes OptCon and closes the
		' form.
		On Error GoTo Err_

		Dim Fylke_skalaRst As New ADODB.Recordset
		Dim DestinationFylke_skalaRst As New ADODB.Recordset
        Dim PostNr_skalaRst As New ADODB.Recordset
        Dim Farge_skalaRst As New ADODB.Recordset
        Dim DestinationFarge_skalaRst As New ADODB.Recordset

        Dim X As Short

        ' The checkboxes and both buttons stay disabled during the run so the selection cannot
        ' change midway. Only cmdClose is turned back on at the end.
        chkReg(0).Enabled = False
        chkReg(1).Enabled = False
        chkReg(2).Enabled = False
        chkReg(3).Enabled = False
        cmdOK.Enabled = False
        cmdClose.Enabled = False

        OptCon = New ADODB.Connection
        ' App_Path() is joined directly to "Options.mdb", so it must return a folder path ending
        ' in a separator.
        OptCon.ConnectionString = "Provider=MSDataShape;Data Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & App_Path() & "Options.mdb;Persist Security Info=False"
        OptCon.Open()


        If chkReg(0).CheckState = System.Windows.Forms.CheckState.Checked Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor

            ' ADO will not open a recordset that is already open, so each reused recordset is
            ' closed first.
            If Fylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then Fylke_skalaRst.Close()
            Fylke_skalaRst.Open("Select * From Fylke;", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            If Not Fylke_skalaRst.EOF Then
                While Not Fylke_skalaRst.EOF

                    If DestinationFylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then DestinationFylke_skalaRst.Close()
                    ' Each source row looks up its match in the destination by key. Apostrophes
                    ' are doubled, so a key O'x becomes 'O''x' in the SQL, and the leading ""
                    ' turns a Null key into an empty string.
                    DestinationFylke_skalaRst.Open("Select * From Fylke Where Fylkenr='" & Replace("" & Fylke_skalaRst.Fields("Fylkenr").Value, "'", "''") & "'", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    ' This is an upsert: an existing row is overwritten, otherwise a new one is
                    ' added. The name is converted to proper case, so "OSLO" is stored as "Oslo".
                    If Not DestinationFylke_skalaRst.EOF Then

                        DestinationFylke_skalaRst.Fields("Fylkenr").Value = Fylke_skalaRst.Fields("Fylkenr").Value
                        DestinationFylke_skalaRst.Fields("FylkeNavn").Value = StrConv(Fylke_skalaRst.Fields("FylkeNavn").Value, VbStrConv.ProperCase)

                        DestinationFylke_skalaRst.Update()

                    Else
                        DestinationFylke_skalaRst.AddNew()
                        DestinationFylke_skalaRst.Fields("Fylkenr").Value = Fylke_skalaRst.Fields("Fylkenr").Value
                        DestinationFylke_skalaRst.Fields("FylkeNavn").Value = StrConv(Fylke_skalaRst.Fields("FylkeNavn").Value, VbStrConv.ProperCase)
                        DestinationFylke_skalaRst.Update()
                    End If

                    Fylke_skalaRst.MoveNext()
                End While
            End If

            ' The same source recordset is reused for PostNr. The Fylke pass above has no progress
            ' bar and no status label of its own.
            If Fylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then Fylke_skalaRst.Close()
            Fylke_skalaRst.Open("Select * From PostNr;", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)
            If Not Fylke_skalaRst.EOF Then

                lblMerk(0).Text = lblPil.Text
                ' Moving to the last row makes RecordCount reliable before the bar's maximum is
                ' set. For 4000 postcodes, Maximum becomes 4000 and X reaches 4000 on the last
                ' row.
                Fylke_skalaRst.MoveLast()
                Pb1.Maximum = Fylke_skalaRst.RecordCount
                Fylke_skalaRst.MoveFirst()

                X = 0
                Pb1.Value = 0
                ' DoEvents lets the label and bar repaint between rows. This is also why the
                ' controls were disabled first.
                System.Windows.Forms.Application.DoEvents()

                While Not Fylke_skalaRst.EOF

                    If DestinationFylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then DestinationFylke_skalaRst.Close()
                    DestinationFylke_skalaRst.Open("Select * From PostNr Where PostNr='" & Replace("" & Fylke_skalaRst.Fields("PostNr").Value, "'", "''") & "'", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not DestinationFylke_skalaRst.EOF Then

                        DestinationFylke_skalaRst.Fields("PostNr").Value = Fylke_skalaRst.Fields("PostNr").Value
                        DestinationFylke_skalaRst.Fields("PoststedsNavn").Value = StrConv(Fylke_skalaRst.Fields("PoststedsNavn").Value, VbStrConv.ProperCase)
                        ' Apart from PoststedsNavn, which is proper-cased, every field is copied
                        ' unchanged.
                        DestinationFylke_skalaRst.Fields("KommuneKode").Value = Fylke_skalaRst.Fields("KommuneKode").Value
                        DestinationFylke_skalaRst.Fields("Fylke").Value = Fylke_skalaRst.Fields("Fylke").Value
                        DestinationFylke_skalaRst.Fields("Kommune").Value = Fylke_skalaRst.Fields("Kommune").Value
                        DestinationFylke_skalaRst.Fields("KommuneNavn").Value = Fylke_skalaRst.Fields("KommuneNavn").Value

                        DestinationFylke_skalaRst.Update()

                    Else

                        DestinationFylke_skalaRst.AddNew()
                        DestinationFylke_skalaRst.Fields("PostNr").Value = Fylke_skalaRst.Fields("PostNr").Value
                        DestinationFylke_skalaRst.Fields("PoststedsNavn").Value = StrConv(Fylke_skalaRst.Fields("PoststedsNavn").Value, VbStrConv.ProperCase)
                        DestinationFylke_skalaRst.Fields("KommuneKode").Value = Fylke_skalaRst.Fields("KommuneKode").Value
                        DestinationFylke_skalaRst.Fields("Fylke").Value = Fylke_skalaRst.Fields("Fylke").Value
                        DestinationFylke_skalaRst.Fields("Kommune").Value = Fylke_skalaRst.Fields("Kommune").Value
                        DestinationFylke_skalaRst.Fields("KommuneNavn").Value = Fylke_skalaRst.Fields("KommuneNavn").Value

                        DestinationFylke_skalaRst.Update()
                    End If
                    ' X is a Short, so it can count at most 32767 rows.
                    X = X + 1
                    Pb1.Value = X

                    Fylke_skalaRst.MoveNext()
                    System.Windows.Forms.Application.DoEvents()
                End While

                ' The label is marked done in red only when PostNr had rows. An empty table leaves
                ' it blank.
                lblMerk(0).ForeColor = System.Drawing.Color.Red
                lblMerk(0).Text = lblHake.Text
                System.Windows.Forms.Application.DoEvents()
            End If
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If
        ' FargeSkala is insert-only: rows already in the destination are left unchanged.
        If chkReg(1).CheckState = System.Windows.Forms.CheckState.Checked Then
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            If Fylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then Fylke_skalaRst.Close()
            Fylke_skalaRst.Open("Select * From FargeSkala;", OptCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockReadOnly)

            If Not Fylke_skalaRst.EOF Then
                lblMerk(1).Text = lblPil.Text
                Fylke_skalaRst.MoveLast()
                Pb1.Maximum = Fylke_skalaRst.RecordCount
                Fylke_skalaRst.MoveFirst()
                X = 0
                Pb1.Value = 0
                System.Windows.Forms.Application.DoEvents()
                While Not Fylke_skalaRst.EOF
                    If DestinationFylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then DestinationFylke_skalaRst.Close()
                    ' Type is placed in the SQL unquoted, so it is compared as a number. Farge is
                    ' quoted with its apostrophes doubled.
                    DestinationFylke_skalaRst.Open("Select * From FargeSkala Where Type=" & Fylke_skalaRst.Fields("Type").Value & " And Farge ='" & Replace("" & Fylke_skalaRst.Fields("Farge").Value, "'", "''") & "'", mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If DestinationFylke_skalaRst.EOF Then
                        DestinationFylke_skalaRst.AddNew()
                        DestinationFylke_skalaRst.Fields("Farge").Value = Fylke_skalaRst.Fields("Farge").Value
                        DestinationFylke_skalaRst.Fields("Type").Value = Fylke_skalaRst.Fields("Type").Value
                        DestinationFylke_skalaRst.Update()
                    End If
                    X = X + 1
                    Pb1.Value = X
                    Fylke_skalaRst.MoveNext()
                    System.Windows.Forms.Application.DoEvents()
                End While
            End If
            ' Unlike the PostNr block, this label is marked done even when FargeSkala is empty.
            lblMerk(1).ForeColor = System.Drawing.Color.Red
            lblMerk(1).Text = lblHake.Text
            System.Windows.Forms.Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        End If

        cmdClose.Enabled = True
        ' Only OptCon is closed here. The destination connection mod_Main.LabCon stays open.
        If DestinationFylke_skalaRst.State <> ADODB.ObjectStateEnum.adStateClosed Then DestinationFylke_skalaRst.Close()
        OptCon.Close()

        If FirstTime = True Then Me.Close()

' The success path also reaches this label, but Err.Number is then 0, so nothing happens.
Err_:
        ' With Option Strict Off, any nonzero error number counts as True.
        If Err.Number Then
            MsgBox(ErrorToString(Err.Number))
            Err.Clear()
            If Not OptCon Is Nothing AndAlso OptCon.State <> ADODB.ObjectStateEnum.adStateClosed Then OptCon.Close()
            Me.Close()
        End If
    End Sub

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

		' DefaultButton2 makes No the default, so pressing Enter does not start the update.
		If MsgBox("Ønsker du å starte oppdateringen nå?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
			Oppdater()
		End If

	End Sub

	Private Sub frm_Options_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
		' Busy persists between calls. While Oppdater yields through DoEvents or a message box,
		' Activated can fire again, and Busy stops a second, nested run from starting.
		Static Busy As Boolean
		If FirstTime = True And Not Busy Then
			Busy = True
			chkReg(0).CheckState = System.Windows.Forms.CheckState.Checked
			chkReg(1).CheckState = System.Windows.Forms.CheckState.Checked
			cmdOK.Enabled = False
			cmdClose.Enabled = False
			Oppdater()
			Busy = False
		End If
	End Sub

	Private Sub frm_Options_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Load clears all four status labels and unticks every box. Tables are then selected only
		' by the user or by the first-time path in Activated.
		lblMerk(0).Text = ""
		lblMerk(1).Text = ""
		lblMerk(2).Text = ""
		lblMerk(3).Text = ""
		chkReg(0).CheckState = System.Windows.Forms.CheckState.Unchecked
		chkReg(1).CheckState = System.Windows.Forms.CheckState.Unchecked
		chkReg(2).CheckState = System.Windows.Forms.CheckState.Unchecked
		chkReg(3).CheckState = System.Windows.Forms.CheckState.Unchecked
	End Sub
End Class
