' Lets the user pick a Jet .mdb export file, previews its first contact and job form, and matches
' that contact against the LabCon database before import. Choosing a file runs HentData, which
' opens the file through the shared tmpCon connection and looks up the lab contact by RID or,
' failing that, by firm name. The file handler then closes tmpCon and blanks the form if loading
' failed. Import passes the file name, the matched contact ID and chkNy to Import.Import.
Imports ADODB

Friend Class frm_Import
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opened by HentData and left open so the file-button handler can close it whether HentData
    ''' finishes or fails.
    ''' </summary>
    Dim tmpCon As Connection

    ''' <summary>
    ''' Resets the preview after a cancelled or failed load; RID goes to 0 so Val(txtRID.Text) still
    ''' reads as no contact.
    ''' </summary>
    Private Sub BlankFelter()

        lblImport.Visible = False
        txtFirma.Text = ""
        txtRID.Text = 0
        txtPasNavn.Text = ""
        txtFDato.Text = ""
        txtArb.Text = ""

    End Sub

    ''' <summary>
    ''' Only the first row of Kontakt and TSkjema is read. An error stops it part way, leaving
    ''' fields partly filled for the caller to blank.
    ''' </summary>
    Private Sub HentData()

        Dim rs As Recordset

        tmpCon = New Connection
        tmpCon.ConnectionString = "Provider=MSDataShape;Data Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & txtFilnavn.Text & ";Persist Security Info=False"
        tmpCon.CursorLocation = CursorLocationEnum.adUseClient
        tmpCon.Open()

        rs = New Recordset
        rs.Open("Select * From Kontakt;", tmpCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)

        If rs.EOF = False Then
            If Len(rs.Fields("Firma").Value) <> 0 Then
                txtFirma.Text = BStr(rs.Fields("Firma"))
            Else
                ' With no firm name the display is surname, comma, first name, e.g. "Hansen,Ola",
                ' built the same way in the LabCon lookup below.
                txtFirma.Text = BStr(rs.Fields("ENavn")) & "," & BStr(rs.Fields("FNavn"))
            End If

            txtRID.Text = BNum(rs.Fields("RID"))

        Else
            txtFirma.Text = ""
            txtRID.Text = ""
        End If

        rs = New Recordset
        rs.Open("Select * From TSkjema;", tmpCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)

        If rs.EOF = False Then
            txtPasNavn.Text = BStr(rs.Fields("PasNavn"))
            txtFDato.Text = dFormat(rs.Fields("PasFDato"))
            txtArb.Text = BStr(rs.Fields("Arbeid"))

            ' A positive JobbNr shows lblImport, which cmdImport_Click reads as the job having
            ' been imported before.
            If rs.Fields("JobbNr").Value > 0 Then
                lblImport.Visible = True
            Else
                lblImport.Visible = False
            End If

        Else

            txtPasNavn.Text = ""
            txtFDato.Text = ""
            txtArb.Text = ""

            lblImport.Visible = False

        End If

        txtFirma2.Text = ""
        txtID.Text = ""
        ' A RID from the file is matched exactly. With no contact or RID 0, Val gives 0 and the
        ' lookup falls back to an exact firm-name match.
        If Val(txtRID.Text) > 0 Then

            rs = New Recordset
            rs.Open("Select * From Kontakt Where RID=" & Val(txtRID.Text), LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then

                If Len(rs.Fields("Firma").Value) <> 0 Then
                    txtFirma2.Text = BStr(rs.Fields("Firma"))
                Else
                    txtFirma2.Text = BStr(rs.Fields("ENavn")) & "," & BStr(rs.Fields("FNavn"))
                End If

                txtID.Text = BNum(rs.Fields("ID"))

            End If

        Else

            Dim cmd As New Command
            cmd.ActiveConnection = LabCon
            cmd.CommandText = "Select * From Kontakt Where Firma=?"
            ' The declared size is held at 1 or more so an empty firm name still makes a valid
            ' parameter.
            cmd.Parameters.Append(cmd.CreateParameter("Firma", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(txtFirma.Text)), txtFirma.Text))
            rs = New Recordset
            rs.Open(cmd, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rs.EOF = False Then

                txtFirma2.Text = BStr(rs.Fields("Firma"))
                txtID.Text = BNum(rs.Fields("ID"))

            End If


        End If

    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub cmdImport_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImport.Click

        If Len(txtFilnavn.Text) = 0 Then
            MsgBox("Filnavn kan ikke være blankt.", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If lblImport.Visible = True Then
            ' DefaultButton2 makes No the default, so pressing Enter cancels a repeat import.
            If MsgBox("Denne jobb er importert fra før." & vbNewLine & " Ønsker du å importere denne?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                Exit Sub
            End If
        End If

        If MsgBox("Ønsker du å importere denne jobb til databasen?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then

            ' txtID holds the ID of the LabCon contact matched in HentData.
            Import.Import((txtFilnavn.Text), BNum(txtID.Text), (chkNy.Checked))
            Application.DoEvents()

            Me.Close()

        End If

    End Sub

    Private Sub txtFilnavn_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFilnavn.ButtonClick

        ' Resume Next also catches errors raised inside HentData: execution continues after the
        ' call, where the Err.Number check blanks the form.
        On Error Resume Next

        CommonDialog1Open.Title = "Åpne Rallavik Tekniker import database"
        CommonDialog1Open.FileName = ""
        CommonDialog1Open.Filter = "Rallavik Tekniker|OT*.mdb"
        CommonDialog1Open.FilterIndex = 1
        CommonDialog1Open.CheckFileExists = False
        CommonDialog1Open.CheckPathExists = False
        CommonDialog1Open.ShowReadOnly = False
        CommonDialog1Open.ShowDialog()

        If Err.Number = 2 Then
            txtFilnavn.Text = ""
            cmdImport.Enabled = False
            BlankFelter()
            Exit Sub
        End If

        txtFilnavn.Text = CommonDialog1Open.FileName

        If Len(txtFilnavn.Text) > 0 Then
            cmdImport.Enabled = True
            Err.Clear()
            HentData()
            If Err.Number <> 0 Then
                cmdImport.Enabled = False
                BlankFelter()
            End If
            ' tmpCon is closed after every load attempt, failed ones included, since HentData
            ' never closes it.
            If Not tmpCon Is Nothing Then
                If tmpCon.State <> ObjectStateEnum.adStateClosed Then tmpCon.Close()
            End If
        Else
            cmdImport.Enabled = False
        End If

    End Sub

    Private Sub txtFirma2_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFirma2.ButtonClick

        frm_VelgFirma.LoadFrom = "frm_Import"
        frm_VelgFirma.ShowDialog()

    End Sub

    Private Sub chkNy_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkNy.CheckedChanged

        ' While chkNy is ticked the existing-contact field and its picker button are locked.
        If chkNy.Checked = True Then
            txtFirma2.Enabled = False
            txtFirma2.ButtonEnabled = False
        ElseIf chkNy.Checked = False Then
            txtFirma2.Enabled = True
            txtFirma2.ButtonEnabled = True
        End If

    End Sub

End Class
