' Lists every contact from the Kontakt table in a list box, ordered by company, so the user can
' pick one. Load fills the list, selecting an entry copies its ID into txtID, and a double-click
' hands the choice to the form named by LoadFrom before closing. LoadFrom has to be set before
' that double-click for anything to be written back.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm_VelgFirma
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Only "frm_Import" causes a write-back, and the other listed values fall through without
	''' effect.
	''' </summary>
	Public LoadFrom As String
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	
	
	Private Sub frm_VelgFirma_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim RsKontakt As ADODB.Recordset
		
		
		RsKontakt = New ADODB.Recordset
		RsKontakt.Open("Select ID, KundeNr, ENavn, FNavn, Firma From Kontakt Order by Firma;", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		
		
		lstFirma.Items.Clear()
		If Not RsKontakt.EOF Then
			Do While Not RsKontakt.EOF 
				' A contact with an empty company name is shown as "ENavn, FNavn" instead, and its
				' ID is stored as item data either way.
				If Len(RsKontakt.Fields("Firma").Value) = 0 Then
					lstFirma.Items.Add(New VB6.ListBoxItem(BStr(RsKontakt.Fields("ENavn").Value) & ", " & BStr(RsKontakt.Fields("FNavn").Value), CInt(RsKontakt.Fields("ID").Value)))
				Else
					lstFirma.Items.Add(New VB6.ListBoxItem(BStr(RsKontakt.Fields("Firma").Value), CInt(RsKontakt.Fields("ID").Value)))
				End If
				RsKontakt.MoveNext()
			Loop 
		End If
		RsKontakt.Close()
		
		RsKontakt = Nothing
		
	End Sub
	
	Private Sub lstFirma_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFirma.SelectedIndexChanged
		
		txtID.Text = VB6.GetItemData(lstFirma, lstFirma.SelectedIndex)
		
	End Sub
	
	Private Sub lstFirma_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstFirma.DoubleClick
		
		txtID.Text = VB6.GetItemData(lstFirma, lstFirma.SelectedIndex)
		
		' An ID of zero or below clears the caller's company and ID fields instead of filling
		' them.
		If Val(txtID.Text) > 0 Then
			Select Case LoadFrom
				Case "frm_NyJobb"
				Case "frm_Import"
					frm_Import.txtFirma2.Text = lstFirma.Text
					frm_Import.txtID.Text = VB6.GetItemData(lstFirma, lstFirma.SelectedIndex)
				Case "frm_Tekniker"
			End Select
		Else
			Select Case LoadFrom
				Case "frm_NyJobb"
				Case "frm_Import"
					frm_Import.txtFirma2.Text = ""
					frm_Import.txtID.Text = 0
				Case "frm_Tekniker"
			End Select
		End If
		
		Me.Close()
		
	End Sub
End Class
