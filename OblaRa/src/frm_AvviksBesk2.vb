' Edits a single AvvikBesk row through a form. The caller sets ID before the form loads: a value
' above zero edits that row, and zero or less creates a new one. Load opens an updatable recordset
' on LabCon, OK writes both text boxes back, and closing the form releases the recordset.
Option Strict Off
Option Explicit On
Friend Class frm_AvviksBesk2
	Inherits System.Windows.Forms.Form
	Public ID As Integer
	Dim rs As ADODB.Recordset
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo Feil
		
		If ID <= 0 Then
			rs.AddNew()
		End If
		rs.Fields("Tekst").Value = BStr(txtTekst.Text)
		rs.Fields("Notater").Value = BStr(txtNotater.Text)
		
		rs.Update()
		Me.Close()
		Exit Sub
		
Feil: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		' Resume Next keeps a failed rollback from raising a second error.
		On Error Resume Next
		LabCon.RollbackTrans()
	End Sub
	
	Private Sub frm_AvviksBesk2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error GoTo Feil
		
		rs = New ADODB.Recordset
		If ID > 0 Then
			' Keyset cursor with optimistic locking lets OK update the loaded row in place.
			rs.Open("Select * From AvvikBesk Where ID=" & CStr(ID), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If Not rs.EOF Then
				txtTekst.Text = BStr(rs.Fields("Tekst").Value)
				txtNotater.Text = BStr(rs.Fields("Notater").Value)
			Else
				txtTekst.Text = ""
				txtNotater.Text = ""
			End If
		Else
			Me.Text = "Ny avviksbeskrivelse"
			' Filtering on ID=0 still supplies the table's columns, which AddNew in OK needs.
			rs.Open("Select * From AvvikBesk Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			txtTekst.Text = ""
			txtNotater.Text = ""
		End If
		
		Exit Sub
		
Feil: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
	End Sub
	
	Private Sub frm_AvviksBesk2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		If rs Is Nothing Then Exit Sub
		On Error Resume Next
		If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then
			' A pending AddNew or edit left by a failed Update is cancelled first, since ADO
			' refuses to close a recordset with changes pending.
			If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
			rs.Close()
		End If
		rs = Nothing
	End Sub
End Class
