' A login form that connects to a SQL Server through the sqloledb OLE DB provider, then opens the
' connection the rest of the application uses. Connect opens a probe connection, AdoCon, with the
' typed user, password and server, and fills the database list from its catalogs. OK works only
' after that succeeds: it opens the shared LabCon on the chosen database, stores the credentials
' and settings, and loads the license data. The bConnected flag links the two steps. OK and
' Options stay disabled until a connect succeeds.
Imports ADODB
Friend Class frmOLEDBLogin
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' The probe connection is used only to list databases. It is closed when the form closes,
    ''' while LabCon stays open after the form is gone.
    ''' </summary>
    Dim AdoCon As New ADODB.Connection
    Private bConnected As Boolean
    Public iIndex As Short

    Private Sub frmOLEDBLogin_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Activated
        ' When a server was remembered from an earlier run, focus skips straight to the password,
        ' which is never saved.
        If txtServer.Text = "" Then
            txtServer.Focus()
        Else
            txtPWD.Focus()
        End If
    End Sub

    Private Sub frmOLEDBLogin_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        On Error GoTo ErrorHandler

        ' 236 is the collapsed height. cmdOptions_Click toggles between it and 295 to show or hide
        ' the options area.
        Me.Height = 236
        Me.Text = "Velkommen til " & AppName
        cmdOptions.Enabled = False
        cmdOK.Enabled = False

        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default


        ' These read back the values that cmdOK_Click saves under the same section and keys. The
        ' user defaults to "Lab" and the server to empty.
        txtUID.Text = GetSetting(AppName, "ODBC", "UID", "Lab")
        txtServer.Text = GetSetting(AppName, "ODBC", "Server", "")

        Exit Sub
ErrorHandler:
        MsgBox("Form_Load, frmOLEDBLogin", MsgBoxStyle.Critical, "Error")
        Err.Clear()
    End Sub

    Private Sub SQLConnect()
        On Error GoTo ErrorHandler

        ' The earlier session is closed first so that the provider and its properties can be set
        ' again on the same Connection object.
        If bConnected = True Then
            AdoCon.Close()
            bConnected = False
        End If
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        AdoCon.Provider = "sqloledb"

        AdoCon.Properties("User ID").Value = txtUID.Text
        AdoCon.Properties("Password").Value = txtPWD.Text
        AdoCon.Properties("Data Source").Value = txtServer.Text
        AdoCon.Open()

        ' Any error raised here, including one re-raised from FillEmptyDatabaseCombo, jumps to the
        ' handler below. bConnected then stays False and OK stays disabled.
        FillEmptyDatabaseCombo(True)

        bConnected = True

        cmdOK.Enabled = True
        cmdOptions.Enabled = True

        Me.Cursor = System.Windows.Forms.Cursors.Arrow

        Exit Sub
ErrorHandler:
        Me.Cursor = System.Windows.Forms.Cursors.Arrow

        MsgBox(Err.Description, MsgBoxStyle.Critical)
        ' The state check stops a second error when Open itself failed and left the connection
        ' closed.
        If AdoCon.State <> ObjectStateEnum.adStateClosed Then AdoCon.Close()
        Err.Clear()
    End Sub

    Private Sub FillEmptyDatabaseCombo(ByRef bFill As Boolean)
        On Error GoTo ErrorHandler

        Dim rs As ADODB.Recordset
        Dim i As Integer
        Dim sDBName As String

        ' The saved database name is used only to preselect an entry. If no entry matches, the
        ' list is left with nothing selected.
        sDBName = GetSetting(AppName, "ODBC", "Database", "Lab")

        'Fill the combobox database list
        cboDatabase.Items.Clear()

        rs = AdoCon.OpenSchema(SchemaEnum.adSchemaCatalogs)
        i = 0

        Do Until rs.EOF
            ' The listed system and sample catalogs are left out. For example, a server with
            ' master, tempdb and Lab shows only Lab.
            If rs.Fields("CATALOG_NAME").Value <> "master" And rs.Fields("CATALOG_NAME").Value <> "msdb" And rs.Fields("CATALOG_NAME").Value <> "model" And rs.Fields("CATALOG_NAME").Value <> "pubs" And rs.Fields("CATALOG_NAME").Value <> "tempdb" Then
                cboDatabase.Items.Add(CStr(rs.Fields("CATALOG_NAME").Value))
            End If

            rs.MoveNext()
        Loop

        'Set selected index of cboDatabase
        For i = 0 To cboDatabase.Items.Count - 1
            If cboDatabase.Items(i).Text = sDBName Then
                cboDatabase.SelectedIndex = i
                Exit For
            End If
        Next

        rs.Close()

        Exit Sub
ErrorHandler:
        MsgBox("FillEmptyDatabaseCombo, frmOLEDBLogin", MsgBoxStyle.Critical, "ERROR")
        If rs IsNot Nothing AndAlso rs.State <> ObjectStateEnum.adStateClosed Then rs.Close()
        ' The error is re-raised so that SQLConnect's handler reports it and closes AdoCon.
        Err.Raise(Err.Number, , Err.Description)
    End Sub

    Private Sub txtPWD_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPWD.KeyDown
        ' Enter connects straight from the password box.
        If e.KeyCode = Keys.Enter Then
            cmdConnect_Click(Me.cmdConnect, New System.EventArgs())
        End If
    End Sub

    Private Sub txtPWD_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPWD.Leave
        ' Leaving the password box for the Connect button also starts a connect.
        If Me.ActiveControl.Name = "cmdConnect" Then
            cmdConnect_Click(cmdConnect, New System.EventArgs())
        End If
    End Sub
    Private Sub cmdOptions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptions.Click
        ' The toggle is keyed on the caption text, so the caption here and in the designer must
        ' match exactly.
        If cmdOptions.Text = "&Vis opsjoner" Then
            Me.Height = 295
            cmdOptions.Text = "&Skjul opsjoner"
        Else
            Me.Height = 236
            cmdOptions.Text = "&Vis opsjoner"
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Try

            'OK om tilkobling er etablert
            If bConnected = True Then
                'Tilkoblingsstreng
                If LabCon IsNot Nothing AndAlso LabCon.State <> ObjectStateEnum.adStateClosed Then LabCon.Close()
                ' A new Connection is built on each OK, and any previous LabCon is closed first.
                ' The module-level oUser, oPass, oSrv and oDB keep the values for later use.
                LabCon = New ADODB.Connection
                LabCon.Provider = "sqloledb"

                LabCon.Properties("User ID").Value = txtUID.Text
                oUser = txtUID.Text

                LabCon.Properties("Password").Value = txtPWD.Text
                oPass = txtPWD.Text

                LabCon.Properties("Data Source").Value = txtServer.Text
                oSrv = txtServer.Text

                LabCon.Properties("Initial Catalog").Value = cboDatabase.Items(cboDatabase.SelectedIndex).Text
                oDB = cboDatabase.Items(cboDatabase.SelectedIndex).Text

                LabCon.CommandTimeout = 60
                LabCon.Open()

                ' ConStr rebuilds the same settings as a connection string for code that opens its
                ' own connections.
                ConStr = "Provider=SQLOLEDB;Data Source=" & oSrv & ";Persist Security Info=True;Password=" & oPass & ";User ID=" & oUser & ";Initial Catalog=" & oDB

                SaveSetting(AppName, "ODBC", "UID", txtUID.Text)
                SaveSetting(AppName, "ODBC", "Server", txtServer.Text)
                SaveSetting(AppName, "ODBC", "Database", cboDatabase.Items(cboDatabase.SelectedIndex).Text)

                'Setter rsBin
                rsBin = New ADODB.Recordset
                ' rsBin is a keyset, optimistically locked recordset on the INI table, opened
                ' before the license helpers run.
                rsBin.Open("INI", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

                'Oppdaterer lisens i database
                If chkUpdateBin.Checked Then
                    ' When the box is checked, a failed license update ends the whole program
                    ' instead of returning to the form.
                    If Not AppendBinToBase(True) Then
                        MessageBox.Show("Oppdatering av lisens feilet. Programmet avsluttes!", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End
                    End If
                End If

                'Henter hele lisensfilen fra databasen
                varBinfile = GetBinFromDatabase()

                ' If no license data is stored yet, it is written once and read back once. There
                ' is no further retry.
                If Len(varBinfile) = 0 Then
                    AppendBinToBase(True)
                    varBinfile = GetBinFromDatabase()
                End If

                StartBin(varBinfile)

                Check_License()

                ' The form closes only after the license steps finish. An exception in any step
                ' lands in the Catch, and the form stays open.
                Me.Close()
            Else
                MsgBox("Du har ikke koblet deg opp mot SQL Server, trykk på 'Koble til' knappen", MsgBoxStyle.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        On Error Resume Next
        Me.Close()
    End Sub

    Private Sub frmOLEDBLogin_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Only the probe connection is closed here. LabCon is left open for the rest of the
        ' application.
        If AdoCon.State <> ObjectStateEnum.adStateClosed Then AdoCon.Close()
    End Sub

    Private Sub cmdConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdConnect.Click
        On Error Resume Next
        ' Errors are already reported inside SQLConnect, so focus moves to OK even when the
        ' connect fails.
        SQLConnect()
        cmdOK.Focus()
    End Sub
    Private Sub txtPWD_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPWD.TextChanged

    End Sub
End Class
