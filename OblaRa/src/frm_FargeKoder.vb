Option Strict Off
Option Explicit On

''' <summary>
''' The colour codes (key "Fargekoder"): the shade codes of table FargeSkala. A row picked in the
''' grid is shown in the fields below it; Lagre writes the fields back, Ny clears them for a new code.
''' cboType's index + 1 is FargeSkala.Type (FargeVita, FargeChroma, FargeBiodent).
''' </summary>
Public Class frm_FargeKoder

    ''' <summary>The FargeSkala row shown in the fields; 0 for a new code.</summary>
    Private ID As Integer

    Private Sub frm_FargeKoder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboType.SelectedIndex = FargeVita - 1
        Grid.DatabaseName = ConStr
        Grid.RecordSource = "Select ID, Type, Farge, Tekst From FargeSkala Order By Type, Farge"
        Grid.Rebind()
    End Sub

    Private Sub Grid_VisRad(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.SelectionChange, Grid.ClickEvent
        If Grid.Row < 1 Then Exit Sub
        Dim RData As GridEX20.JSRowData = Grid.GetRowData(Grid.Row)
        ID = BNum(RData.Value(1))
        If BNum(RData.Value(2)) >= FargeVita AndAlso BNum(RData.Value(2)) <= FargeBiodent Then cboType.SelectedIndex = BNum(RData.Value(2)) - 1
        txtFarge.Text = BStr(RData.Value(3))
        txtTekst.Text = BStr(RData.Value(4))
    End Sub

    Private Sub Ny()
        ID = 0
        txtFarge.Text = ""
        txtTekst.Text = ""
        txtFarge.Focus()
    End Sub

    Private Sub Lagre()
        On Error GoTo ErrHand
        If Trim(txtFarge.Text) = "" Then
            MsgBox("Skriv inn fargekoden.", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' ID 0 finds no row, so a new code is added.
        Dim rs As ADODB.Recordset = rsAvID("Select * From FargeSkala Where ID=?", ID)
        If rs.EOF Then rs.AddNew()
        rs.Fields("Type").Value = cboType.SelectedIndex + 1
        rs.Fields("Farge").Value = Trim(txtFarge.Text)
        rs.Fields("Tekst").Value = txtTekst.Text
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
        If MsgBox("Slett fargekoden?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2) <> MsgBoxResult.Yes Then Exit Sub
        Dim rs As ADODB.Recordset = rsAvID("Select * From FargeSkala Where ID=?", ID)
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
