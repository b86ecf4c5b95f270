' Shows the rows of the AvvikType table in a grid and lets the user delete, add or edit them.
' Clicking a grid row copies that row's first column into txtID, which serves as the selection
' read by delete, edit and double-click. Edit and new open frm_AvviksTyper2 as a modal dialog,
' with ID set to 0 for a new row. After each change the grid is refreshed with HoldFields and then
' Rebind. Toolbar keys repeat the button actions.
Option Strict Off
Option Explicit On

Imports Microsoft.VisualBasic.Compatibility.VB6

Friend Class frm_AvviksTyper
    Inherits System.Windows.Forms.Form
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		' Val reads only a leading number, so an empty or non-numeric txtID gives 0 and shows the
		' "Velg post." prompt.
		If Val(txtID.Text) > 0 Then
			' DefaultButton2 makes No the default answer, so pressing Enter does not delete the
			' row.
			If MsgBox("Slett linje?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
				' The ID is built from Val, so "12" becomes "Delete From AvvikType Where ID=12".
				LabCon.Execute("Delete From AvvikType Where ID=" & Val(txtID.Text))
				Grid.HoldFields()
				Grid.Rebind()
			End If
		Else
			MsgBox("Velg post.", MsgBoxStyle.Information)
		End If
		' Clears the selection even when the user cancels, so another delete needs a new row
		' click.
		txtID.Text = CStr(0)
	End Sub
	
	
	Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
		If BNum(txtID.Text) > 0 Then
			Dim F As New frm_AvviksTyper2
			F.ID = BNum(txtID.Text)
			F.ShowDialog()
			F.Dispose()
			Grid.HoldFields()
			Grid.Rebind()
		Else
			MsgBox("Velg post.", MsgBoxStyle.Information)
		End If
	End Sub
	
	
	
	Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
		Dim F As New frm_AvviksTyper2
		F.ID = 0
		F.ShowDialog()
		F.Dispose()
		Grid.HoldFields()
		Grid.Rebind()
	End Sub
	
	
	Private Sub frm_AvviksTyper_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' A binding error jumps to L0, which shows the error number and text and leaves the form
		' open.
		On Error GoTo L0
		
		Grid.DatabaseName = ConStr
		Grid.RecordSource = "Select * From AvvikType"
		Grid.HoldFields()
		Grid.Rebind()
		Exit Sub
		
L0: MsgBox(Err.Number & " " & Err.Description)
		Err.Clear()
		
	End Sub
	
	
	Private Sub frm_AvviksTyper_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
		' Cancel is read and written back unchanged, so this handler never stops the form from
		' closing.
		Dim Cancel As Boolean = eventArgs.Cancel
		Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
		
		
		eventArgs.Cancel = Cancel
	End Sub
	
	Private Sub frm_AvviksTyper_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
		
		On Error Resume Next
		
		' At 15 twips per pixel, a 500-pixel grid gives 7500 - 300 = 7200 twips for column 2. Any
		' error here is ignored.
		Grid.Columns.Item(2).Width = PixelsToTwipsX(Me.Grid.Width) - 300
		
	End Sub
	
	Private Sub Grid_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grid.ClickEvent
		On Error Resume Next
		Dim RData As GridEX20.JSRowData
		
		RData = Grid.GetRowData(Grid.Row)
		' If reading the row fails, Resume Next skips this line, so txtID keeps its earlier value.
		txtID.Text = RData.Value(1)
		
	End Sub
	
	Private Sub Grid_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grid.DblClick
		On Error Resume Next
		Dim RData As GridEX20.JSRowData
		
		RData = Grid.GetRowData(Grid.Row)
		txtID.Text = RData.Value(1)
		
		
		If BNum(txtID.Text) > 0 Then
			Dim F As New frm_AvviksTyper2
			F.ID = BNum(txtID.Text)
			F.ShowDialog()
			F.Dispose()
			Grid.HoldFields()
			Grid.Rebind()
			' Clears the selection after the dialog so a later action needs a fresh click.
			txtID.Text = CStr(0)
		End If
		
	End Sub
	
	''' <summary>
	''' Each key does the same as the button of the same name.
	''' </summary>
	Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
		Select Case e.Tool.Key
			Case "Slett"
				
				If Val(txtID.Text) > 0 Then
					If MsgBox("Slett linje?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
						LabCon.Execute("Delete From AvvikType Where ID=" & Val(txtID.Text))
						Grid.HoldFields()
						Grid.Rebind()
					End If
				Else
					MsgBox("Velg post.", MsgBoxStyle.Information)
				End If
				txtID.Text = CStr(0)
				
			Case "Ny"
				
				Dim F As New frm_AvviksTyper2
				F.ID = 0
				F.ShowDialog()
				F.Dispose()
				Grid.HoldFields()
				Grid.Rebind()
				
			Case "Endre"
				
				If BNum(txtID.Text) > 0 Then
					Dim F2 As New frm_AvviksTyper2
					F2.ID = BNum(txtID.Text)
					F2.ShowDialog()
					F2.Dispose()
					Grid.HoldFields()
					Grid.Rebind()
				Else
					MsgBox("Velg post.", MsgBoxStyle.Information)
				End If
				
			Case "Lukk"
				
				Me.Close()
		End Select
	End Sub
End Class
