' Collects a start value from cboFra, an end value from cboTil and a worker from cbo, then passes
' them to Rpt.ArbeidAnsatt. Load fills cbo from the Worker table in name order; OK hides the form,
' runs the report, then closes it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm_rptArbeidAnsatt
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Me.Hide()
		
		' The worker argument is the selected entry's item data: the Worker ID, or 0 when <Alle>
		' is chosen.
		Rpt.ArbeidAnsatt(cboFra.Value, cboTil.Value, VB6.GetItemData(cbo, cbo.SelectedIndex))
		Me.Close()
		
	End Sub
	
	Private Sub frm_rptArbeidAnsatt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
		
		Dim rs As New ADODB.Recordset
		
		rs.Open("Select ID, Navn From Worker Order By Navn", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
		
		cbo.Items.Clear()
		cbo.Items.Add(New VB6.ListBoxItem("<Alle>", 0))
	
		Do While Not rs.EOF
			cbo.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
			rs.MoveNext()
		Loop 
		rs.Close()
		
		cbo.SelectedIndex = 0
		
	End Sub
End Class
