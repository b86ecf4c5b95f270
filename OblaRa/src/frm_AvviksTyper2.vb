Option Strict Off
Option Explicit On
Friend Class frm_AvviksTyper2
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Record key set by the caller before the form loads; zero or less makes OK add a new
	''' AvvikType row instead of editing one.
	''' </summary>
	Public ID As Integer
	''' <summary>
	''' Opened in Load and kept open until FormClosed, so OK writes through the same keyset,
	''' optimistic-lock cursor.
	''' </summary>
	Dim rs As ADODB.Recordset


    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        Me.Close()
    End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo err_cmdOK
		
		' With a positive ID the cursor already sits on the row Load fetched, so the field writes
		' below edit it in place.
		If ID <= 0 Then
			rs.AddNew()
		End If
		
		rs.Fields("Tekst").Value = BStr(txtTekst.Text)
		rs.Fields("Notater").Value = BStr(txtNotater.Text)
		
		rs.Update()
		
		Me.Close()
		
		Exit Sub
		
err_cmdOK: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical) : Err.Clear()
		On Error Resume Next
		' Resume Next keeps a failing rollback from raising a second error inside the handler.
		LabCon.RollbackTrans()
    End Sub

	Private Sub frm_AvviksTyper2_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error GoTo err_Form_Load
        rs = New ADODB.Recordset
		If ID > 0 Then
            rs.Open("Select * From AvvikType Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If Not rs.EOF Then
                txtTekst.Text = BStr(rs.Fields("Tekst").Value)
                txtNotater.Text = BStr(rs.Fields("Notater").Value)
			Else
                txtTekst.Text = ""
                txtNotater.Text = ""
			End If
		Else
            Me.Text = "Ny avvikstype"
            ' The whole table is opened only to give AddNew an updatable cursor with the same
            ' columns.
            rs.Open("Select * From AvvikType", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            txtTekst.Text = ""
            txtNotater.Text = ""
		End If
		
		Exit Sub
		
err_Form_Load: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical) : Err.Clear()
	End Sub
	
	Private Sub frm_AvviksTyper2_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		On Error Resume Next
		If Not rs Is Nothing Then
			' Only an open recordset is closed, since Load may have failed before Open succeeded.
			If rs.State <> ADODB.ObjectStateEnum.adStateClosed Then rs.Close()
			rs = Nothing
		End If
	End Sub
	
End Class
