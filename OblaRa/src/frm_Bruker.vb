Option Strict Off
Option Explicit On

Imports ADODB
''' <summary>
''' Edits one row of the Worker table, either a new worker (ID = 0) or the existing row whose ID is
''' given. Load opens an updatable keyset recordset, keeps it in rs for the life of the form and
''' fills the controls from it. The surname button writes a surname change straight to that row. OK
''' checks the names and passwords, then writes every field back through the same rs and calls
''' Update. Closing the form cancels any pending edit and closes rs.
''' </summary>
Public Class frm_Bruker
    ''' <summary>
    ''' Set by the caller before the form loads; zero means a new row is created on OK.
    ''' </summary>
    Public ID As Long
    Dim rs As ADODB.Recordset
    ''' <summary>
    ''' Becomes True once any of the three password boxes changes. Load resets it at the end,
    ''' because filling txtPassord there also raises TextChanged.
    ''' </summary>
    Dim CheckPassWd As Boolean = False

    Private Sub frm_Bruker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs2 As ADODB.Recordset


        rs = New ADODB.Recordset
        If ID = 0 Then
            ' No rows are expected, but the recordset is still opened so that OK can call AddNew
            ' on it. The new worker has no saved row yet, so the surname-change button is hidden.
            rs.Open("Select * From Worker Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            chkAktiv.Checked = True
            txtENavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.NoButton
            chkGrafikk.Checked = True
        Else
            rs.Open("Select * From Worker Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                txtFNavn.Text = IIf(IsDBNull(rs.Fields("FNavn").Value), "", rs.Fields("FNavn").Value)
                txtENavn.Text = IIf(IsDBNull(rs.Fields("ENavn").Value), "", rs.Fields("ENavn").Value)
                txtStilling.Text = IIf(IsDBNull(rs.Fields("Stilling").Value), "", rs.Fields("Stilling").Value)
                txtEpost.Text = IIf(IsDBNull(rs.Fields("EPost").Value), "", rs.Fields("EPost").Value)
                ' Both password boxes get the stored value, so they match and OK's equality check
                ' passes when neither is touched.
                txtPassord.Text = IIf(IsDBNull(rs.Fields("Passord").Value), "", rs.Fields("Passord").Value)
                txtGjentaPassord.Text = IIf(IsDBNull(rs.Fields("Passord").Value), "", rs.Fields("Passord").Value)
                chkAktiv.Checked = rs.Fields("Aktiv").Value
                Try
                    ' If the stored colour text cannot be converted, the catch falls back to
                    ' white.
                    If Not IsDBNull(rs.Fields("TimebokFarge").Value) Then cpTimebok.SelectedColor = ARGBFromText(BStr(rs.Fields("TimebokFarge").Value))
                Catch ex As Exception
                    cpTimebok.SelectedColor = Color.White
                End Try
                chkGrafikk.Checked = rs.Fields("Grafikk").Value

            

                rs2 = New ADODB.Recordset
                ' When any TSkjema row refers to this worker, both name boxes become read-only
                ' (except for one specific first name) and focus moves to Stilling. Otherwise the
                ' names stay editable.
                rs2.Open("Select * From TSkjema Where WID=" & rs.Fields("ID").Value, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If Not rs2.EOF Then
                    If txtFNavn.Text = "Rallavik" Then
                        txtFNavn.ReadOnly = False
                        txtENavn.ReadOnly = False
                    Else
                        txtFNavn.ReadOnly = True
                        txtENavn.ReadOnly = True
                    End If
                    txtStilling.Focus()
                Else
                    txtFNavn.ReadOnly = False
                    txtENavn.ReadOnly = False
                    txtFNavn.Focus()
                End If
                rs2.Close()


            End If
        End If

        CheckPassWd = False
    End Sub

    Private Sub txtENavn_ButtonClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtENavn.ButtonClick
        Dim Navn As String
        ' A cancelled or empty InputBox gives a zero-length string, and then nothing is changed.
        Navn = InputBox("Skriv inn nytt etternavn", "Bytt etternavn")
        If Len(Navn) > 0 Then
            ' Keeps the old surname in GmlENavn and saves the row at once, apart from OK.
            rs.Fields("GmlENavn").Value = BStr(txtENavn.Text)
            rs.Fields("ENavn").Value = Navn
            rs.Update()
            txtENavn.Text = Navn
        End If
    End Sub


    Private Sub txtPassord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPassord.TextChanged
        ' Each of the three password boxes' TextChanged handlers sets the same flag.
        CheckPassWd = True
    End Sub
    Private Sub txtGmlPassord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGmlPassord.TextChanged
        CheckPassWd = True
    End Sub
    Private Sub txtGjentaPassord_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtGjentaPassord.TextChanged
        CheckPassWd = True
    End Sub

    Private Sub txtFNavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFNavn.LostFocus
        ' On Error Resume Next lets any error in the warning or focus call pass silently.
        On Error Resume Next

        If Len(txtFNavn.Text) = 0 Then
            MessageBox.Show("Fornavn kan ikke være blank.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtFNavn.Focus()
        End If
    End Sub

    Private Sub txtENavn_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtENavn.LostFocus

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim SjekkNavn As Boolean = True


        ' Uses And, so the save is refused only when both names are blank. For example, a first
        ' name "Ola" with an empty surname passes.
        If Len(BStr(txtFNavn.Text)) = 0 And Len(BStr(txtENavn.Text)) = 0 Then
            SjekkNavn = False
        End If

        If Not SjekkNavn Then
            MessageBox.Show("Fornavn og etternavn kan ikke være blank!", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Exit Sub
        End If

        ' When both boxes are empty, the mismatch check is skipped.
        If Len(txtPassord.Text) = 0 And Len(txtGjentaPassord.Text) = 0 Then '18.5.09 opprettet for å unngå at passord ikke utfylles med samme passord.
        ElseIf txtPassord.Text <> txtGjentaPassord.Text Then
            MessageBox.Show("Passord er ikke like, prøv igjen!", "Sjekk passord", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            txtPassord.Focus()
            Exit Sub
        End If
        If ID = 0 Then
            ' Drops a pending add before starting a new one.
            If Not rs.EOF AndAlso Not rs.BOF AndAlso rs.EditMode = EditModeEnum.adEditAdd Then rs.CancelUpdate()
            rs.AddNew()
            ' ID and Nr are assigned only for a new row.
            rs.Fields("ID").Value = LagOgSjekkBID
            rs.Fields("Nr").Value = WkrNo()
        End If
        rs.Fields("FNavn").Value = BStr(txtFNavn.Text)
        rs.Fields("ENavn").Value = BStr(txtENavn.Text)


        ' Builds the full name. For example, "Kari" and "Nordmann" give "Kari Nordmann", while a
        ' blank first name with "Nordmann" gives " Nordmann".
        If Len(BStr(txtFNavn.Text)) > 0 Then
            rs.Fields("Navn").Value = BStr(txtFNavn.Text)
        Else
            rs.Fields("Navn").Value = ""
        End If

        If Len(BStr(txtENavn.Text)) > 0 Then
            rs.Fields("Navn").Value += " " & BStr(txtENavn.Text)
        End If


        rs.Fields("Stilling").Value = BStr(txtStilling.Text)
        rs.Fields("EPost").Value = BStr(txtEpost.Text)

        ' Stored as "A,R,G,B", for example "255,255,255,255" for opaque white. Load reads it back
        ' through ARGBFromText.
        rs.Fields("TimebokFarge").Value = cpTimebok.SelectedColor.A & "," & cpTimebok.SelectedColor.R & "," & cpTimebok.SelectedColor.G & "," & cpTimebok.SelectedColor.B
        If CheckPassWd Then
            If Len(txtPassord.Text) > 0 Then
                ' Refuses the save when neither the new-password text nor the old-password text,
                ' run through EncryptMD5, equals the stored value. An empty stored value is
                ' compared as EncryptMD5(""). So the loaded, untouched value or a correct old
                ' password lets the save go on.
                If oEncrypt.EncryptMD5(BStr(txtPassord.Text)) <> IIf(Len(BStr(rs.Fields("Passord").Value)) = 0, oEncrypt.EncryptMD5(""), rs.Fields("Passord").Value) And _
                    oEncrypt.EncryptMD5(BStr(txtGmlPassord.Text)) <> IIf(Len(BStr(rs.Fields("Passord").Value)) = 0, oEncrypt.EncryptMD5(""), rs.Fields("Passord").Value) Then
                    MessageBox.Show("Du må oppgi gammelt passord ved bytte av passord.", "Bytte passord", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                ' The text is encrypted only when it differs from the stored value, so the value
                ' that Load placed in the box is not encrypted a second time.
                If txtPassord.Text <> BStr(rs.Fields("Passord").Value) Then rs.Fields("Passord").Value = oEncrypt.EncryptMD5(txtPassord.Text)
            Else
                ' Same old-password check before the password is cleared to an empty string.
                If oEncrypt.EncryptMD5(BStr(txtPassord.Text)) <> IIf(Len(BStr(rs.Fields("Passord").Value)) = 0, oEncrypt.EncryptMD5(""), rs.Fields("Passord").Value) And _
                    oEncrypt.EncryptMD5(BStr(txtGmlPassord.Text)) <> IIf(Len(BStr(rs.Fields("Passord").Value)) = 0, oEncrypt.EncryptMD5(""), rs.Fields("Passord").Value) Then
                    MessageBox.Show("Du må oppgi gammelt passord ved bytte av passord.", "Bytte passord", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Exit Sub
                End If
                rs.Fields("Passord").Value = ""
            End If
        End If


        rs.Fields("Aktiv").Value = chkAktiv.Checked
        ' Every save sets Access to Administrator.
        rs.Fields("Access").Value = Access.Administrator
        rs.Fields("Grafikk").Value = chkGrafikk.Checked
        rs.Update()

        ' If the saved row belongs to the worker held in Wkr, Wkr.SettBruker reloads it with the
        ' new values.
        If rs.Fields("ID").Value = Wkr.ID Then
            Wkr.SettBruker(Wkr.ID)
        End If

        Me.Close()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub frm_Bruker_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        If rs IsNot Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then
            ' Discards field values that an OK exited early had assigned without calling Update,
            ' so they are never saved.
            If Not rs.EOF AndAlso Not rs.BOF AndAlso rs.EditMode <> EditModeEnum.adEditNone Then rs.CancelUpdate()
            rs.Close()
        End If
    End Sub
End Class
