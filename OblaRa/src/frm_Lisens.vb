' Shows the current license state in a dialog and lets the user enter a new license code. On load
' it opens the INI table through the shared LabCon connection. If there is no INI row, or
' GetBinFromDatabase returns nothing, it shows an error and ends the whole application. Otherwise
' the status label's colour and text follow LisensStatus, and the two date labels show Lisens
' dates through dFormat. An entered code is passed through oEncrypt.EncryptMD5 and stored in the
' INI row's YrCode field inside a transaction, after which Check_License and VisLisens refresh the
' display.
Imports ADODB

Public Class frm_Lisens
    Dim rs As Recordset

    Private Sub frm_Lisens_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        rs = New Recordset
        rs.Open("Select * From INI", LabCon, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' An empty INI table means no license file has been read in, and End stops the whole
        ' application rather than only closing this form.
        If Not rs.EOF Then

            ' A zero-length result from GetBinFromDatabase is handled the same way as a missing
            ' row.
            If Len(GetBinFromDatabase) = 0 Then
                MessageBox.Show("Lisensfil er ikke lest inn! Start programmet på nytt og 'Oppdater bin-fil'.", "Lisens mangler", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End

            Else
                ' This is the same status-to-label mapping as VisLisens, and a status outside
                ' these four leaves the label as designed.
                If LisensStatus = eLisensstatus.lsOK Then
                    lblLisensstatus.ForeColor = Color.DarkGreen
                    lblLisensstatus.Text = "Lisens OK!"
                ElseIf LisensStatus = eLisensstatus.lsUtløpt Then
                    lblLisensstatus.ForeColor = Color.DarkMagenta
                    lblLisensstatus.Text = "Lisens er utløpt og må fornyes!"
                ElseIf LisensStatus = eLisensstatus.lsUgyldig Then

                    lblLisensstatus.ForeColor = Color.Red
                    lblLisensstatus.Text = "Lisens er utløpt og må fornyes!"
                ElseIf LisensStatus = eLisensstatus.lsNone Then
                    lblLisensstatus.ForeColor = Color.Red
                    lblLisensstatus.Text = "Lisens er ikke registrert!"
                End If

                ' GyldigTil goes to the validity label and Utloper to the activation label.
                lblGyldig.Text = dFormat(Lisens.GyldigTil)
                lblAktivering.Text = dFormat(Lisens.Utloper)
            End If


        Else

            MessageBox.Show("Lisensfil er ikke lest inn! Start programmet på nytt og 'Oppdater bin-fil'.", "Lisens mangler", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End

        End If

    End Sub

    Private Sub cmdKode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKode.Click
        Dim tmp As String
        Dim rsKode As Recordset

        'rutine for å angi lisenskode
        rsKode = New Recordset

        rsKode.Open("Select * From Ini", LabCon, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' InputBox returns an empty string on Cancel, so cancelling falls to the Else branch and
        ' only refreshes the display.
        tmp = InputBox("Skriv inn Lisenskode:", "Angi lisenskode")

        If Len(tmp) > 0 Then
            LabCon.BeginTrans()
            ' Only the encrypted form of the typed code is stored, on the row the freshly opened
            ' recordset is positioned on.
            rsKode.Fields("YrCode").Value = oEncrypt.EncryptMD5(tmp)
            rsKode.Update()
            LabCon.CommitTrans()
            rsKode.Close()

            ' Check_License runs before VisLisens, which reads LisensStatus and Lisens to redraw
            ' the labels.
            Check_License()
            VisLisens()
            MessageBox.Show("Lisens er oppdatert! Start programmet på nytt for at endringer skal tre i kraft.", "Lisens endret", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
        Else
            Check_License()
            VisLisens()
        End If

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Redraws the status label and both date labels from LisensStatus and Lisens after a code
    ''' entry or cancel.
    ''' </summary>
    Private Sub VisLisens()
        If LisensStatus = eLisensstatus.lsOK Then
            lblLisensstatus.ForeColor = Color.DarkGreen
            lblLisensstatus.Text = "Lisens OK!"
        ElseIf LisensStatus = eLisensstatus.lsUtløpt Then
            lblLisensstatus.ForeColor = Color.DarkMagenta
            lblLisensstatus.Text = "Lisens er utløpt og må fornyes!"
        ElseIf LisensStatus = eLisensstatus.lsUgyldig Then

            lblLisensstatus.ForeColor = Color.Red
            lblLisensstatus.Text = "Lisens er utløpt og må fornyes!"
        ElseIf LisensStatus = eLisensstatus.lsNone Then
            lblLisensstatus.ForeColor = Color.Red
            lblLisensstatus.Text = "Lisens er ikke registert!"
        End If

        lblGyldig.Text = dFormat(Lisens.GyldigTil)
        lblAktivering.Text = dFormat(Lisens.Utloper)

    End Sub
End Class
