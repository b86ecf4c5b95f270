' A dialog that adds or edits one row of the MatrTypePris table through the shared LabCon
' connection. Load opens a keyset recordset and fills the date and price boxes. cmdOK checks the
' input, writes Dato, Pris and MatrTypeID into that recordset and closes the form. FormClosing
' then drops any unsaved edit and closes the recordset.
Option Strict Off
Option Explicit On

Friend Class frm_MatTann3
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' ID above zero selects the row to edit, and zero means a new row. ID2 is written as
	''' MatrTypeID.
	''' </summary>
	Public ID, ID2 As Integer
	Private rs As New ADODB.Recordset
	Dim IsDirty As Boolean
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo LeaveFast
		
		If Not IsNumeric(txtPris.Text) Then
			MsgBox("Pris må være et tall.")
			Exit Sub
		End If
		
		If Trim(cboDato.Text) = "" OrElse Not IsDate(cboDato.DateTime) Then
			MsgBox("Gyldig fra må være en dato.")
			Exit Sub
		End If
		
		If MsgBox("Lagre endringer?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
			' With ID zero the recordset holds the whole table, so a new record is added.
			' Otherwise the loaded row is overwritten.
			If ID = 0 Then rs.AddNew()
            If IsDate(cboDato.DateTime) Then
                rs.Fields("Dato").Value = dFormat(cboDato.DateTime)
            Else
                rs.Fields("Dato").Value = DBNull.Value
            End If
			rs.Fields("Pris").Value = BNum(txtPris.Text)
			rs.Fields("MatrTypeID").Value = ID2
			rs.Update()
		End If
		' This is also reached when the user answers No, so the form closes without saving.
		rs.Close()
		Me.Close()
		Exit Sub
LeaveFast: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		' Resume Next lets a failing rollback pass silently, and the form stays open.
		On Error Resume Next
		LabCon.RollbackTrans()
	End Sub
	
	Private Sub frm_MatTann3_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error GoTo LeaveFast
		
		rs = New ADODB.Recordset
		If ID > 0 Then
			rs.Open("Select * From MatrTypePris Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If Not rs.EOF Then
				If IsDate(rs.Fields("Dato").Value) Then
				    cboDato.DateTime = dFormat(rs.Fields("Dato").Value)
                Else
                    cboDato.Text = ""
                End If
				txtPris.Text = BNum(rs.Fields("Pris").Value)
			End If
		Else
			' The whole table is opened here only to give cmdOK a cursor for AddNew.
			rs.Open("Select * From MatrTypePris", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            cboDato.Text = ""
            txtPris.Text = 0
		End If
		
		Exit Sub
LeaveFast: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Me.Close()
	End Sub
	
	Private Sub frm_MatTann3_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim Cancel As Boolean = eventArgs.Cancel
        Dim UnloadMode As System.Windows.Forms.CloseReason = eventArgs.CloseReason
        txtPris.Text = 0
		If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then
			' Cancelling a pending edit first lets Close run without writing half-set fields.
			If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
			rs.Close()
		End If
		eventArgs.Cancel = Cancel
	End Sub
End Class
