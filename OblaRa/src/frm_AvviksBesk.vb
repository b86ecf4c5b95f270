' Shows every row of the AvvikBesk table in a grid and lets the user delete, create or edit rows
' through buttons, a toolbar or a double-click. A grid click copies the row's ID into txtID, and
' delete and edit read the selected row from there, so a row must be clicked first. New and edit
' open frm_AvviksBesk2 as a modal dialog with ID 0 for a new row or the chosen ID, then reload the
' grid so the change shows. The toolbar cases repeat the button handlers.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm_AvviksBesk
    Inherits System.Windows.Forms.Form

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        ' Sletter en AvviksType
        If BNum(txtID.Text) > 0 Then
            ' DefaultButton2 makes No the default, so pressing Enter does not delete.
            If MsgBox("Slett linje?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                ' Val turns the text into a number, so "7" gives ID=7.
                LabCon.Execute("Delete From AvvikBesk Where ID=" & Val(txtID.Text))
                ' Reload the grid so the deleted row disappears.
                Grid.HoldFields()
                Grid.Rebind()
            End If
        Else : MsgBox("Velg post.", MsgBoxStyle.Information)
        End If
        ' Clears the selection even when nothing was deleted, so the next delete needs a new
        ' click.
        txtID.Text = 0
    End Sub
    Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
        ' Endre en AvviksType
        If BNum(txtID.Text) > 0 Then
            ' The dialog reads ID to know which row to load, so it is set before ShowDialog.
            Dim f As New frm_AvviksBesk2
            With f
                .ID = BNum(txtID.Text)
                .ShowDialog()
            End With
            ' ShowDialog blocks until the dialog closes, so the reload sees its saved changes.
            Grid.HoldFields()
            Grid.Rebind()
        Else : MsgBox("Velg post.", MsgBoxStyle.Information)
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        ' Lage en ny AvvikType
        With frm_AvviksBesk2
            ' ID 0 tells the dialog to create a row instead of loading one.
            .ID = 0
            .ShowDialog()
        End With
        Grid.HoldFields()
        Grid.Rebind()
    End Sub

    Private Sub frm_AvviksBesk_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' Any failure while binding is shown as number and text, and the form still opens with an
        ' empty grid.
        On Error GoTo ErrorHandler
        ' Last gridet
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "Select * From AvvikBesk"
        Grid.HoldFields()
        Grid.Rebind()
        Exit Sub
ErrorHandler:
        MsgBox(VB.Err.Number & " " & VB.Err.Description)
        VB.Err.Clear()
    End Sub

    Private Sub frm_AvviksBesk_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Every CloseReason case is empty, so Cancel is written back unchanged and closing is
        ' never stopped.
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

    Private Sub frm_AvviksBesk_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Resize
        ' Sett bredde på 2 kolonne
        On Error Resume Next
        With Grid
            ' Grid width is converted from pixels to twips, less 300; at 15 twips per pixel a
            ' 600-pixel grid gives 9000 - 300 = 8700. Errors, such as a missing column, are
            ' ignored.
            .Columns(2).Width = VB6.PixelsToTwipsX(.Width) - 300
        End With
    End Sub

    Private Sub Grid_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grid.ClickEvent
        ' Velg raden vi klikker på og les ID
        On Error Resume Next
        ' If no row is under the click, the error is skipped and txtID keeps its old value.
        Dim rowData As GridEX20.JSRowData = Grid.GetRowData(Grid.Row)
        ' Value(1) holds the row's ID.
        Me.txtID.Text = rowData.Value(1)
    End Sub

    Private Sub Grid_DblClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grid.DblClick
        ' Velg raden vi klikker på og åpne linjen
        On Error Resume Next
        Dim rowData As GridEX20.JSRowData = Grid.GetRowData(Grid.Row)
        Me.txtID.Text = rowData.Value(1)
        ' Only a positive ID opens the dialog, so a double-click on no row does nothing.
        If Val(txtID.Text) > 0 Then
            With frm_AvviksBesk2
                .ID = BNum(txtID.Text)
                .ShowDialog()
            End With
            Grid.HoldFields()
            Grid.Rebind()
            ' Clears the selection after the dialog so a later delete needs a fresh click.
            txtID.Text = 0
        End If
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        ' Behandle toolbar
        Select Case e.Tool.Key
            Case "Slett"
                ' Sletter en AvviksType
                If BNum(txtID.Text) > 0 Then
                    If MsgBox("Slett linje?", MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        LabCon.Execute("Delete From AvvikBesk Where ID=" & Val(txtID.Text))
                        Grid.HoldFields()
                        Grid.Rebind()
                    End If
                Else : MsgBox("Velg post.", MsgBoxStyle.Information)
                End If
                ' Same reset as the delete button.
                txtID.Text = 0
            Case "Ny"
                ' Lage en ny AvvikType
                With frm_AvviksBesk2
                    .ID = 0
                    .ShowDialog()
                End With
                Grid.HoldFields()
                Grid.Rebind()
            Case "Endre"
                ' Endre en AvviksType
                If BNum(txtID.Text) > 0 Then
                    Dim f As New frm_AvviksBesk2
                    With f
                        .ID = BNum(txtID.Text)
                        .ShowDialog()
                    End With
                    Grid.HoldFields()
                    Grid.Rebind()
                Else : MsgBox("Velg post.", MsgBoxStyle.Information)
                End If
            Case "Lukk"
                Me.Close()
        End Select
    End Sub

End Class
