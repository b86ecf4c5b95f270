''' <summary>
''' A Windows Forms window for one worker record with name, phone, e-mail and password boxes. The
''' cmdNew caption holds the mode, switching between "&amp;Ny post" for adding and "L&amp;agre" for
''' saving. Password changes go through frm_Password as a modal dialog. FormClosing returns the
''' Cancel flag unchanged for every close reason.
''' </summary>
Friend Class frm_Worker
	Inherits System.Windows.Forms.Form

	Private First As Boolean


	Private Function Stopp() As Boolean
		
		' Clearing the My.Forms default instance means the next use of My.Forms.frm_Worker builds
		' a new form.
		My.Forms.frm_Worker = Nothing

	End Function

	Private IsDirty As Boolean

	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub

	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
	End Sub
	
	Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
		On Error GoTo cmdNew_Click_Error

        ' Any caption other than these two falls through with no action.
        Select Case cmdNew.Text
            Case "&Ny post"
                ' DefaultButton2 makes No the default, so pressing Enter declines.
                If MsgBox("Legg til post?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then

                End If
            Case "L&agre"

        End Select

		On Error GoTo 0
		Exit Sub

cmdNew_Click_Error: 

        MsgBox(ErrorToString(Err.Number))
        ' This branch tests the form caption, while the reset inside it tests the button caption.
        Select Case Me.Text
            Case "&Ny post"
                Exit Sub
            Case "L&agre"
                If cmdNew.Text = "L&agre" Then
                    cmdNew.Text = "&Ny post"
                End If
        End Select
	End Sub

	Private Sub cmdPassword_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPassword.Click
		' Resume Next lets the dialog still open if setting OldPassword raises an error.
		On Error Resume Next
		' The current password must be set before ShowDialog, because ShowDialog blocks until
		' frm_Password closes.
		frm_Password.OldPassword = txtPassword.Text

        frm_Password.ShowDialog()
	End Sub
	Private Sub frm_Worker_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error Resume Next
	End Sub
	Private Sub frm_Worker_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cancel is copied here and written back at the end, so the close is neither stopped nor
		' allowed by this handler.
		Dim Cancel As Boolean = eventArgs.Cancel
		Select Case eventArgs.CloseReason
			Case System.Windows.Forms.CloseReason.ApplicationExitCall
			Case System.Windows.Forms.CloseReason.FormOwnerClosing
			Case System.Windows.Forms.CloseReason.MdiFormClosing
			Case System.Windows.Forms.CloseReason.None
			Case System.Windows.Forms.CloseReason.TaskManagerClosing
			Case System.Windows.Forms.CloseReason.UserClosing
			Case System.Windows.Forms.CloseReason.WindowsShutDown
		End Select
		eventArgs.Cancel = Cancel
	End Sub
	Private Sub txtEMail_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEMail.Enter
	End Sub
	Private Sub txtName_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.Enter
	End Sub
	Private Sub txtPhone_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtPhone.Enter
	End Sub
End Class
