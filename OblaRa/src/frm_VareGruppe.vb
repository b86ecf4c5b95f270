' Shows the VareGruppe table in an editable GridEX grid, sorted by Knapp and read through the
' shared connection string ConStr. The Load handler binds the grid. The grid's BeforeDelete event
' asks the user to confirm each delete. Closing the form is never blocked, whatever the close
' reason.
Option Strict Off
Option Explicit On

Imports GridEX20
Friend Class frm_VareGruppe
	Inherits System.Windows.Forms.Form
	
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
	Private Sub frm_VareGruppe_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Grid.DatabaseName = ConStr
        ' The grid gets its rows from this query on each Rebind, so the Knapp order is kept only
        ' when the data is loaded again.
        Grid.RecordSource = "Select * From VareGruppe Order By Knapp;"
        Grid.HoldFields()
        Grid.Rebind()
    End Sub
	
    Private Sub frm_VareGruppe_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cancel is read and written back unchanged, and every Case branch is empty, so no close
		' reason stops the form from closing.
		Dim Cancel As Boolean = eventArgs.Cancel
		Select Case eventArgs.CloseReason
			Case System.Windows.Forms.CloseReason.None
			Case System.Windows.Forms.CloseReason.WindowsShutDown
			Case System.Windows.Forms.CloseReason.MdiFormClosing
			Case System.Windows.Forms.CloseReason.UserClosing
			Case System.Windows.Forms.CloseReason.TaskManagerClosing
			Case System.Windows.Forms.CloseReason.FormOwnerClosing
			Case System.Windows.Forms.CloseReason.ApplicationExitCall
		End Select
        eventArgs.Cancel = Cancel
	End Sub

    Private Sub Grid_BeforeDelete(ByVal eventSender As System.Object, ByVal eventArgs As AxGridEX20.__GridEX_BeforeDeleteEvent) Handles Grid.BeforeDelete
        ' DefaultButton2 makes "No" the default button, so pressing Enter keeps the record. Only
        ' an explicit "Yes" lets the delete go ahead.
        If MsgBox("Slett post?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
            eventArgs.cancel.Value = False
        Else
            eventArgs.cancel.Value = True
        End If
    End Sub
End Class
