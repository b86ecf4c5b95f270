' Lets the user pick a procedure from a grid and links it to the product whose ID the caller has
' put in VareID. Clicking a grid row copies that row's ID, number and text into the text boxes.
' Select then adds a row to lnkVarePros from those boxes, with a priority one above the product's
' highest, and closes the form.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Public Class frm_ProduktProsedyre
    Inherits System.Windows.Forms.Form
    Public VareID As Long

    Private Sub frm_ProduktProsedyre_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        Grid.DatabaseName = mod_Main.ConStr
        ' Column order here fixes the Value(1) to Value(3) indexes read in Grid_ClickEvent.
        Grid.RecordSource = "SELECT Prosedyrer.ID, Prosedyrer.Prosedyrenr, Prosedyrer.Prosedyre FROM Prosedyrer ORDER BY Prosedyrer.Prosedyrenr;"
        Grid.HoldFields()
        Grid.Rebind()

    End Sub

    Private Sub Grid_ClickEvent(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Grid.ClickEvent
        Dim Row As GridEX20.JSRowData

        ' A failed read, such as when no row is current, leaves the remaining boxes unchanged
        ' instead of raising.
        On Error Resume Next
        Row = Grid.GetRowData(Grid.Row)
        txtID.Text = Row.Value(1)
        txtNr.Text = Row.Value(2)
        txtTekst.Text = Row.Value(3)
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdSelect_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSelect.Click
        Dim rsT As ADODB.Recordset
        Dim rs2 As ADODB.Recordset
        Dim Prio As Integer

        rsT = New ADODB.Recordset
        Try
        ' The ID=0 filter opens a keyset recordset only so AddNew can append through it.
        rsT.Open("Select * From lnkVarePros Where ID=0", mod_Main.ConStr, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rsT.AddNew()
        rsT.Fields("VareID").Value = VareID
        rsT.Fields("ProsedyreID").Value = txtID.Text
        rsT.Fields("Prosedyre").Value = txtTekst.Text

        Prio = 0
        rs2 = New ADODB.Recordset
        rs2.Open("SELECT MAX(Prioritet) AS MaxPrio FROM lnkVarePros WHERE (VareID = " & CStr(VareID) & ")", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs2.EOF = False Then
            ' For example, if the product's highest priority is 3, the new link gets 4.
            Prio = BNum(rs2.Fields("MaxPrio").Value) + 1
        Else
            Prio = 1
        End If
        rs2.Close()
        rsT.Fields("Prioritet").Value = Prio

        rsT.Update()
        Finally
            If rsT.State = ADODB.ObjectStateEnum.adStateOpen Then
                ' If Update failed, the pending add is cancelled so Close can run.
                If rsT.EditMode <> ADODB.EditModeEnum.adEditNone Then rsT.CancelUpdate()
                rsT.Close()
            End If
        End Try
        Me.Close()
    End Sub
End Class
