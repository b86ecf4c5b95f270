Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm_Login
	Inherits System.Windows.Forms.Form
	Public LoginSucceeded As Boolean
	
	''' <summary>
	''' Adds a worker row through Wkr.rs with the Administrator access level, a blank password and
	''' the number in WkrNo. SetUsers then reloads the list so the new user appears in cboUserName.
	''' </summary>
	Private Sub MakeAdminUser()
		MsgBox("Databasen inneholder ingen brukere, så en Administrator bruker vil bli lagt til." & vbCrLf & "med blankt passord." & vbCrLf & "Vennligst sett passord på denne bruker etter pålogging.", MsgBoxStyle.Information)
		
		'Needs to add Admin user in Wkr file.
		Wkr.rs.AddNew()
		Wkr.rs.Fields("BID").Value = LagOgSjekkBID
		Wkr.rs.Fields("Navn").Value = "Administrator"
		Wkr.rs.Fields("Access").Value = Access.Administrator
		Wkr.rs.Fields("Nr").Value = WkrNo
		Wkr.rs.Update()
		' Requery makes Wkr.rs include the row that was just added.
		Wkr.rs.Requery()

		SetUsers()
	End Sub
	
	''' <summary>
	''' End stops the process at once if the user answers No or if frm_Firma returns without
	''' Success.
	''' </summary>
	Private Sub MakeCompany()
		Dim X As frm_Firma
		If MsgBox("Databasen inneholder ikke firmaopplysninger." & vbCrLf & "Ønsker du å legge disse inn nå?" & vbCrLf & "Hvis du ikke ønsker dette, vil programmet avsluttes.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
			X = New frm_Firma
			X.ShowDialog()
            If X.Success = False Then
                End
            End If
		Else
			End
		End If
	End Sub
	
	Private Sub SetUsers()
		'Set list of users
        On Error GoTo SetUsersErr
        Dim rs As New ADODB.Recordset
		' Only active workers with a non-empty name are listed, in Nr order, on a read-only
		' cursor.
		rs.Open("Select * From Worker Where Aktiv <> 0 AND Navn Not Like '' Order By Nr", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockReadOnly)
		'Clear list
		cboUserName.Items.Clear()
		If rs.EOF = False Then
			Do While rs.EOF = False
				'Add worker to list
				cboUserName.Items.Add(rs.Fields("Nr").Value & " " & rs.Fields("Navn").Value, rs.Fields("ID").Value)
				rs.MoveNext()
			Loop 
			' The first worker is preselected. With no rows nothing is selected, and btnOK_Click
			' then returns early.
			cboUserName.SelectedIndex = 0
		End If
		rs.Close()
		Exit Sub
' On failure the list is left empty and the recordset is closed only if it was opened.
SetUsersErr:
		cboUserName.Items.Clear()
		MsgBox("Kunne ikke hente brukerlisten." & vbCrLf & [Err].Description, MsgBoxStyle.Critical)
		If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
	End Sub
	
	Private Sub frm_Login_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim X As Integer
        ' With Resume Next, a non-numeric LastBID setting or a failed lookup does not stop the
        ' form from loading.
        On Error Resume Next
		'Do not display lower part of form
		Me.Height = 121

		'Set list of users
		SetUsers()

		Dim a As Long
		' The default of 0 skips the search. A stored value of 7 selects the item whose value is
		' 7. If no item matches, SetUsers' selection of index 0 stays.
		a = CLng(GetSetting(AppName, "Oppsett", "LastBID", CStr(0)))
		If a > 0 And cboUserName.Items.Count > 0 Then
			For X = 0 To cboUserName.Items.Count - 1
				If cboUserName.Items.Item(X).Value = a Then
					cboUserName.SelectedIndex = X
					Exit For
				End If
			Next 
		End If
        cboUserName.Focus()
	End Sub
	
    Private Sub btnTools_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTools.Click
        'Display the lower part of the form
		Me.Height = 186
	End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		End
	End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
		Dim WorkerID As Long
        Dim rs As New ADODB.Recordset
		If cboUserName.SelectedIndex < 0 Then Exit Sub
		WorkerID = cboUserName.Items.Item(cboUserName.SelectedIndex).Value
		rs.Open("Select * From Worker Where ID=" & WorkerID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
		If rs.EOF = False Then
            ' Pass stays "" when the stored password is blank.
            Dim Pass As Object = ""
            If BStr(rs.Fields("Passord").Value) <> "" Then
                Pass = rs.Fields("Passord").Value
            End If
            ' An empty entry compares the typed text with the stored value directly, so it passes
            ' only when the stored password is blank. A non-empty entry is run through EncryptMD5
            ' and compared with the stored value.
            If Len(txtPassword.Text) = 0 Then
                If txtPassword.Text <> Pass Then
                    MsgBox("Feil passord. Prøv igjen.", MsgBoxStyle.Information)
                    txtPassword.Focus()
                Else
                    ' Sets the current worker and saves LastBID so the next Load preselects this
                    ' user.
                    Wkr.SettBruker(cboUserName.Items.Item(cboUserName.SelectedIndex).Value)
                    SaveSetting(AppName, "Oppsett", "LastBID", cboUserName.Items.Item(cboUserName.SelectedIndex).Value)
                    Me.Close()
                End If
            Else
                If oEncrypt.EncryptMD5(txtPassword.Text) <> Pass Then
                    MsgBox("Feil passord. Prøv igjen.", MsgBoxStyle.Information)
                    txtPassword.Focus()
                Else
                    Wkr.SettBruker(cboUserName.Items.Item(cboUserName.SelectedIndex).Value)
                    SaveSetting(AppName, "Oppsett", "LastBID", cboUserName.Items.Item(cboUserName.SelectedIndex).Value)
                    Me.Close()
                End If
            End If


		Else
			' End exits before rs.Close below is reached.
			MsgBox("Bruker ikke funnet." & vbCrLf & "Programmet avsluttes.", MsgBoxStyle.Critical)
			End
		End If
		rs.Close()
	End Sub

    Private Sub btnBytt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBytt.Click
        'Allow user to choose a different database. (The Tekniker one)
        On Error Resume Next
        CommonDialog1Open.Title = "Åpne database"
        CommonDialog1Open.FileName = ""
        CommonDialog1Open.Filter = "Tekniker database|Tekniker.mdb"
        CommonDialog1Open.FilterIndex = 0
        CommonDialog1Open.CheckFileExists = True
        CommonDialog1Open.CheckPathExists = True
        CommonDialog1Open.ShowReadOnly = False
        If CommonDialog1Open.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ' Under Resume Next, error 2 raised by the dialog cancels the change.
        If [Err].Number = 2 Then Exit Sub
        ' The new path is kept in dbPath and in settings before SetDatabase(False) runs, then the
        ' user list is reloaded.
        dbPath = CommonDialog1Open.FileName
        SaveSetting(AppName, "Database", "Path", CommonDialog1Open.FileName)
        SetDatabase(False)
        'Reload users
        SetUsers()
        'Collapse form, so no more setup is open
        Me.Height = VB6.TwipsToPixelsY(1800)
    End Sub
	
    Private Sub btnPassord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPassord.Click
        'Open form to set password
        On Error Resume Next
        ' With no user selected, the failing lookup is skipped by Resume Next.
        frm_Password.ID = VB6.GetItemData(cboUserName, cboUserName.SelectedIndex)
        frm_Password.ShowDialog()
    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles txtPassword.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in either field acts as a click on OK.
            btnOK_Click(btnOK, New System.EventArgs())
        End If
    End Sub

    Private Sub cboUserName_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles cboUserName.KeyDown
        If e.KeyCode = Keys.Enter Then
            btnOK_Click(btnOK, New System.EventArgs())
        End If
    End Sub
End Class
