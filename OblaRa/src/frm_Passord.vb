''' <summary>
''' Asks the password of the worker Wkr.tmpID before frm_Main switches to that worker. Wkr.tmpID is
''' left as it is when the password is right and set to 0 when it is wrong or the dialog is
''' cancelled. The check is the one frm_Login makes: a blank stored password takes a blank entry,
''' any other is compared with the MD5 of the entry.
''' </summary>
Friend Class frm_Passord
    Private Godkjent As Boolean

    Private Sub frm_Passord_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblBruker.Text = "Passord for " & Wkr.NavnAvID(Wkr.tmpID) & ":"
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim rs As ADODB.Recordset = rsAvID("Select Passord From Worker Where ID=?", Wkr.tmpID)
        Dim Pass As String = ""
        If Not rs.EOF Then Pass = BStr(rs.Fields("Passord").Value)
        rs.Close()
        If Len(txtPassword.Text) = 0 Then
            Godkjent = (Pass = "")
        Else
            Godkjent = (oEncrypt.EncryptMD5(txtPassword.Text) = Pass)
        End If
        If Not Godkjent Then MsgBox("Feil passord.", MsgBoxStyle.Information)
        Me.Close()
    End Sub

    Private Sub frm_Passord_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If Not Godkjent Then Wkr.tmpID = 0
    End Sub
End Class
