Option Strict Off
Option Explicit On
Imports ADODB

''' <summary>
''' The patient register (key "Pasienter"): all patients, new and changed through frm_Pasient.
''' The hidden first column holds Pasient.ID.
''' </summary>
Public Class frm_Pasienter

    Private Sub frm_Pasienter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        HentData()
    End Sub

    ''' <summary>
    ''' Reloads the list. The LEFT JOIN keeps patients whose postcode is not in PostNr.
    ''' </summary>
    Friend Sub HentData()
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT Pasient.ID, Pasient.Ref, Pasient.Navn, Pasient.Adr1, Pasient.Adr2, Pasient.Post, " & _
            "PostNr.Poststedsnavn, Pasient.Sluttet FROM Pasient LEFT JOIN PostNr ON Pasient.Post = PostNr.Postnr " & _
            "ORDER BY Pasient.Navn", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Dim DataAdapt As New System.Data.OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        DataAdapt.Fill(ds, rs, "result")
        kGrid.DataSource = ds.Tables("result")
        kGrid.RootTable.Columns("ID").Visible = False
    End Sub

    ''' <summary>
    ''' The ID of the selected patient, 0 when none is selected.
    ''' </summary>
    Private Function ValgtID() As Long
        For Each objItem As Janus.Windows.GridEX.GridEXSelectedItem In kGrid.SelectedItems
            Return BNum(objItem.GetRow.Cells(0).Value)
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Opens frm_Pasient on the patient (0 = a new one) and reloads the list when it closes.
    ''' </summary>
    Private Sub VisPasient(ByVal PasID As Long)
        Dim frm As New frm_Pasient
        frm.ID = PasID
        frm.ShowDialog()
        HentData()
    End Sub

    Private Sub Tbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tbar.ToolClick
        Select Case e.Tool.Key
            Case "Ny"
                VisPasient(0)
            Case "Endre"
                If ValgtID() > 0 Then
                    VisPasient(ValgtID())
                Else
                    MessageBox.Show("Velg pasient først.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "Lukk"
                Close()
        End Select
    End Sub

    Private Sub kGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles kGrid.DoubleClick
        If ValgtID() > 0 Then VisPasient(ValgtID())
    End Sub

End Class
