Option Strict Off
Option Explicit On

''' <summary>
''' The departments (key "Avdelinger"), table Avdeling. A row picked in the grid is shown in the field
''' below it; Lagre writes the field back, Ny clears it for a new department.
''' </summary>
Public Class frm_Avdeling

    ''' <summary>The Avdeling row shown in the field; 0 for a new department.</summary>
    Private ID As Integer

    Private Sub frm_Avdeling_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "Select ID, Navn From Avdeling Order By Navn"
        Grid.Rebind()
    End Sub

    Private Sub Grid_VisRad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.SelectionChange, Grid.ClickEvent
        If Grid.Row < 1 Then Exit Sub
        Dim RData As GridEX20.JSRowData = Grid.GetRowData(Grid.Row)
        ID = BNum(RData.Value(1))
        txtNavn.Text = BStr(RData.Value(2))
    End Sub

    Private Sub Ny()
        ID = 0
        txtNavn.Text = ""
        txtNavn.Focus()
    End Sub

    Private Sub Lagre()
        On Error GoTo ErrHand
        If Trim(txtNavn.Text) = "" Then
            MsgBox("Skriv inn navnet.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' ID 0 finds no row, so a new department is added.
        Dim rs As ADODB.Recordset = rsAvID("Select * From Avdeling Where ID=?", ID)
        If rs.EOF Then rs.AddNew()
        rs.Fields("Navn").Value = Trim(txtNavn.Text)
        rs.Update()
        ID = rs.Fields("ID").Value
        rs.Close()
        Grid.HoldFields()
        Grid.Rebind()
        Exit Sub
ErrHand:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub Slett()
        On Error GoTo ErrHand
        If ID <= 0 Then
            MsgBox("Velg post.", MsgBoxStyle.Information)
            Exit Sub
        End If
        If MsgBox("Slett avdelingen?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        Dim rs As ADODB.Recordset = rsAvID("Select * From Avdeling Where ID=?", ID)
        If Not rs.EOF Then rs.Delete()
        rs.Close()
        Ny()
        Grid.HoldFields()
        Grid.Rebind()
        Exit Sub
ErrHand:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Ny"
                Ny()
            Case "Lagre"
                Lagre()
            Case "Slett"
                Slett()
            Case "Lukk"
                Me.Close()
        End Select
    End Sub
End Class
