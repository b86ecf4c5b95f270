' Lets the user choose, for each of five report types, the printer, paper bin, paper size,
' orientation, copy count and two display flags, and keeps these in one registry section per
' report through GetSetting and SaveSetting. On load, the report list is filled first. Report
' sections that have no printer then get defaults built from the system default printer, and after
' that the printer list is filled. Choosing a printer asks the Win32 spooler for that printer's
' bins and paper sizes to fill those two lists. Choosing a report loads its saved values into the
' controls, and each control writes its value back to the current report's section when it loses
' focus or changes state. Text compare mode makes the printer-name matches ignore case.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6
Friend Class frm_Skrivere
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Registry section of the report chosen in lst. lst_SelectedIndexChanged sets it, and every
	''' save handler writes under it, so it must be set before any control saves.
	''' </summary>
	Dim strKey As String
	''' <summary>Win32 DeviceCapabilities (winspool): counts and names a printer's paper bins and sizes.</summary>
	Private Declare Function DeviceCapabilities Lib "winspool.drv" Alias "DeviceCapabilitiesA" (ByVal lpDeviceName As String, ByVal lpPort As IntPtr, ByVal iIndex As Integer, ByVal lpOutput As String, ByVal lpDevMode As IntPtr) As Integer
	''' <summary>The same call filling a number array from the element passed (bin or paper numbers).</summary>
	Private Declare Function DeviceCapabilitiesArray Lib "winspool.drv" Alias "DeviceCapabilitiesA" (ByVal lpDeviceName As String, ByVal lpPort As IntPtr, ByVal iIndex As Integer, ByRef lpOutput As Short, ByVal lpDevMode As IntPtr) As Integer
	
	Private Sub UpdateReg()
		Dim I As Integer
		Dim Pr As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		Dim strDefault As String

		'-- Hvis en av skjemanavnene listet nedenfor ikke har noen
		'-- skriveroppsett. Hvis spesifisert skjema har noen oppsatt
		'-- via registeret, er ingen overføring nødvendig.

		On Error GoTo Err_Handler

		strDefault = ""

		' Takes the first default printer that has a non-empty name. If none is found, strDefault
		' stays empty and no defaults are written below.
		For Each Pr In Printers
			If Pr.IsDefaultPrinter Then
				If Pr.DeviceName <> "" Then
					strDefault = Pr.DeviceName
					Exit For
				End If
			End If
		Next

		' GetRegName reads lst's item data, so this must run after lst is filled in the load
		' handler.
		For I = 0 To lst.Items.Count - 1

			' Only sections with no saved printer get defaults, so existing choices are never
			' overwritten.
			If Len(GetSetting(AppName, GetRegName(I), "PrinterName", "")) = 0 Then

				If Len(strDefault) > 0 Then
					SaveSetting(AppName, GetRegName(I), "PrinterName", strDefault)
					SaveSetting(AppName, GetRegName(I), "Format", CStr(1))
					SaveSetting(AppName, GetRegName(I), "PaperBin", CStr(15))
					SaveSetting(AppName, GetRegName(I), "PaperSize", CStr(9))
					SaveSetting(AppName, GetRegName(I), "VisDialog", CStr(1))
					SaveSetting(AppName, GetRegName(I), "Vis", CStr(1))
					SaveSetting(AppName, GetRegName(I), "Copies", CStr(1))
				End If

			End If

		Next I

		Exit Sub

' Resume Next shows the error and carries on with the line after the failing one, so one failed
' write does not stop the rest.
Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub cboArk_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboArk.Leave
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		' The setting is written only when the printer combo's text names an installed printer.
		' The outer loop repeats the same search once per entry in the printer list, so the same
		' value can be written several times.
		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av navn på skriver samt papirstørrelse
					SaveSetting(AppName, strKey, "PaperSize", CStr(VB6.GetItemData(cboArk, cboArk.SelectedIndex)))
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub cboFormat_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFormat.Leave
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av navn på skriver samt papirretning
					SaveSetting(AppName, strKey, "Format", CStr(VB6.GetItemData(cboFormat, cboFormat.SelectedIndex)))
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub cboSkriver_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSkriver.SelectedIndexChanged
		Dim Ret As Integer
		Dim Tmp1 As String
		Dim Tmp2 As String

		Dim Temp As Integer
		Dim iSkuff As Short
		Dim iSkuff7 As Short
		Dim lpBin() As Short
		Dim lpPaper() As Short
		Dim Pr As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		Dim tmpStr As String
		Dim NyIdx As Short
		
		For Each Pr In Printers
			If Pr.DeviceName = cboSkriver.Text Then
			End If
		Next Pr

		iSkuff = -1
		iSkuff7 = -1

		' The item data is the printer's position in Printers, recorded when the list was filled
		' on load, so the same printer object is fetched here.
		Pr = Printers.Item(VB6.GetItemData(cboSkriver, cboSkriver.SelectedIndex))

		'-- Fyll skuffliste
		cboSkuff.Items.Clear()

		' Index 6 asks for the number of bins. Later calls use 12 for bin names at 24 characters
		' each, 2 for paper numbers and 16 for paper names at 64 characters each.
		Ret = DeviceCapabilities(Pr.DeviceName, 0, 6, vbNullString, 0)
		' ReDim gives Ret+1 elements and the fill starts at element 1, so lpBin(Temp) for Temp
		' 1..Ret lines up with the Temp-th name. Element 0 stays unused.
		ReDim lpBin(Ret)
		Tmp1 = New String(vbNullChar, 24 * Ret)
		Ret = DeviceCapabilitiesArray(Pr.DeviceName, 0, 6, lpBin(1), 0)

		'-- Henting av tilgjengelige skuffer
		Ret = DeviceCapabilities(Pr.DeviceName, 0, 12, Tmp1, 0)

		For Temp = 1 To Ret

			' Each name sits in a fixed 24-character slot, so entry 2 starts at character 25. The
			' slot is then cut at its first null.
			Tmp2 = Mid(Tmp1, 24 * (Temp - 1) + 1, 24)
			Tmp2 = VB.Left(Tmp2, InStr(1, Tmp2, vbNullChar) - 1)

			' The number is padded to six characters with leading spaces, which Val ignores. For
			' example, bin 7 becomes "     7" and reads back as 7.
			tmpStr = New String(" ", 6 - VB.Len(CStr(lpBin(Temp)))) & CStr(lpBin(Temp))
			NyIdx = cboSkuff.Items.Add(New VB6.ListBoxItem(Tmp2, VB.Val(tmpStr)))
			' Compares against the bin saved for the selected report, or 7 when none is saved.
			If VB.Val(tmpStr) = VB.Val(GetSetting(AppName, GetRegName(lst.SelectedIndex), "PaperBin", CStr(7))) Then
				iSkuff = NyIdx
			End If
			If VB.Val(tmpStr) = 7 Then
				iSkuff7 = NyIdx
			End If
		Next Temp

		' The choice falls back in order: first the saved bin, then bin 7, then the first entry.
		If iSkuff <> -1 Then
			cboSkuff.SelectedIndex = iSkuff
		Else
			If iSkuff7 <> -1 Then
				cboSkuff.SelectedIndex = iSkuff7
			Else
				cboSkuff.SelectedIndex = 0
			End If
		End If
		' Resets the markers so the paper loop below uses them the same way, with 9 as its
		' fallback number.
		iSkuff = -1
		iSkuff7 = -1

		'-- Fyll papirliste
		cboArk.Items.Clear()
		Ret = DeviceCapabilities(Pr.DeviceName, 0, 2, vbNullString, 0)
		ReDim lpPaper(Ret)

		Tmp1 = New String(vbNullChar, 64 * Ret)
		Ret = DeviceCapabilitiesArray(Pr.DeviceName, 0, 2, lpPaper(1), 0)
		Ret = DeviceCapabilities(Pr.DeviceName, 0, 16, Tmp1, 0)

		For Temp = 1 To Ret

			Tmp2 = Mid(Tmp1, 64 * (Temp - 1) + 1, 64)
			Tmp2 = VB.Left(Tmp2, InStr(1, Tmp2, vbNullChar) - 1)

			tmpStr = New String(" ", 6 - VB.Len(CStr(lpPaper(Temp)))) & CStr(lpPaper(Temp))

			' Papers with empty names are left out of the list.
			If Tmp2 <> "" Then
				NyIdx = cboArk.Items.Add(New VB6.ListBoxItem(Tmp2, VB.Val(tmpStr)))
			End If

			If VB.Val(tmpStr) = VB.Val(GetSetting(AppName, GetRegName(lst.SelectedIndex), "PaperSize", CStr(9))) Then
				iSkuff = NyIdx
			End If
			If VB.Val(tmpStr) = 9 Then
				iSkuff7 = NyIdx
			End If
		Next Temp
		
		If iSkuff <> -1 Then
			cboArk.SelectedIndex = iSkuff
		Else
			If iSkuff7 <> -1 Then
				cboArk.SelectedIndex = iSkuff7
			Else
				cboArk.SelectedIndex = 0
			End If
		End If
		
	End Sub
	
	Private Sub cboSkriver_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSkriver.Leave
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		' Same guard as the other save handlers: the printer name is stored only if the typed or
		' selected text matches an installed printer.
		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av navn på skriver
					SaveSetting(AppName, strKey, "PrinterName", cboSkriver.Text)
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub cboSkuff_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboSkuff.Leave
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av navn på skriver samt papirskuff
					SaveSetting(AppName, strKey, "PaperBin", CStr(VB6.GetItemData(cboSkuff, cboSkuff.SelectedIndex)))
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub chkDialog_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkDialog.CheckStateChanged
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av avgivelse av egenskapsdialog
					SaveSetting(AppName, strKey, "VisDialog", CStr(chkDialog.CheckState))
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub chkVis_CheckStateChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkVis.CheckStateChanged
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av avgivelse av forhåndsvisning
					SaveSetting(AppName, strKey, "Vis", CStr(chkVis.CheckState))
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		
		Me.Close()
		
	End Sub
	
	Private Sub frm_Skrivere_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		' The item data 0..4 is what lst_SelectedIndexChanged and GetRegName map to registry
		' section names.
		lst.Items.Add(New VB6.ListBoxItem("Faktura", 0))
		lst.Items.Add(New VB6.ListBoxItem("Standard", 1))
		lst.Items.Add(New VB6.ListBoxItem("Ordre", 2))
		lst.Items.Add(New VB6.ListBoxItem("Arbeidskort", 3))
		lst.Items.Add(New VB6.ListBoxItem("Avvikskort", 4))
		' This raises lst_SelectedIndexChanged while the printer and format lists are still empty.
		' Only strKey is set then, and the selection loops find nothing. The call at the end runs it
		' again once the lists are filled, to select the saved values.
		lst.SelectedIndex = 0

		' Runs after lst is filled, because UpdateReg loops over its items. It also runs before
		' the later lst_SelectedIndexChanged call, so new defaults get loaded.
		UpdateReg()

		For Each PP In Printers
			cboSkriver.Items.Add(New VB6.ListBoxItem(PP.DeviceName, cboSkriver.Items.Count))
		Next 

		If cboSkriver.Items.Count > 0 Then
			' Selecting a printer raises cboSkriver_SelectedIndexChanged, which fills the bin and
			' paper lists for that printer.
			cboSkriver.SelectedIndex = 0
		End If

		' Item data 1 and 2 are the numbers stored as Format. The default of 1 written by
		' UpdateReg matches the first entry.
		cboFormat.Items.Add(New VB6.ListBoxItem("Stående", 1))
		cboFormat.Items.Add(New VB6.ListBoxItem("Liggende", 2))
		cboFormat.SelectedIndex = 0
		'Hack - Se lst_SelectedIndexChanged() for oppsett.
		lst_SelectedIndexChanged(lst, New System.EventArgs())
		
		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub txtCopies_Leave(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtCopies.Leave
		Dim A As Short
		Dim PP As Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6.Printer
		
		On Error GoTo Err_Handler

		' Text that is not numeric, or that equals zero (such as "abc" or "0"), shows a message
		' and saves nothing. Text such as "2" is saved exactly as typed.
		If Not IsNumeric(txtCopies.Text) Then
			MsgBox("Antall kopier må være ett tall høyere enn 0.", MsgBoxStyle.Information)
			Exit Sub
		End If

		If CDbl(txtCopies.Text) = 0 Then
			MsgBox("Antall kopier må være ett tall høyere enn 0.", MsgBoxStyle.Information)
			Exit Sub
		End If

		For A = 0 To cboSkriver.Items.Count - 1
			For Each PP In Printers
				If PP.DeviceName = cboSkriver.Text Then
					'-- Lagring av antall kopier
					SaveSetting(AppName, strKey, "Copies", txtCopies.Text)
					Exit For
				End If
			Next PP
		Next A

		Exit Sub

Err_Handler:

		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Resume Next
		
	End Sub
	
	Private Sub lst_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lst.SelectedIndexChanged

		Dim Item As Short

		' If the item data matches no case, strKey keeps its previous value.
		Select Case VB6.GetItemData(lst, lst.SelectedIndex)

			Case 0
				strKey = "rptFaktura"
			Case 1
				strKey = "rptStandard"
			Case 2
				strKey = "rptOrdre"
			Case 3
				strKey = "rptArbeidskort"
			Case 4
				strKey = "rptAvvikskort"

		End Select

		For Item = 0 To cboSkriver.Items.Count - 1
			' Selecting the saved printer raises cboSkriver_SelectedIndexChanged if the index
			' changes. That refills the bin and paper lists before the loops below search them.
			If VB6.GetItemString(cboSkriver, Item) = GetSetting(AppName, strKey, "PrinterName", "") Then
				cboSkriver.SelectedIndex = Item
				Exit For
			End If
		Next Item

		For Item = 0 To cboArk.Items.Count - 1
			' When no value is saved, the default 0 matches no entry, so the current selection
			' stays.
			If VB6.GetItemData(cboArk, Item) = CDbl(GetSetting(AppName, strKey, "PaperSize", CStr(0))) Then
				cboArk.SelectedIndex = Item
				Exit For
			End If
		Next Item

		For Item = 0 To cboSkuff.Items.Count - 1
			If VB6.GetItemData(cboSkuff, Item) = CDbl(GetSetting(AppName, strKey, "PaperBin", CStr(0))) Then
				cboSkuff.SelectedIndex = Item
				Exit For
			End If
		Next Item

		For Item = 0 To cboFormat.Items.Count - 1
			If VB6.GetItemData(cboFormat, Item) = CDbl(GetSetting(AppName, strKey, "Format", CStr(0))) Then
				cboFormat.SelectedIndex = Item
				Exit For
			End If
		Next Item

		txtCopies.Text = GetSetting(AppName, strKey, "Copies", "1")

		' Val turns the stored text into a CheckState: 0 is unchecked and 1 is checked. Missing
		' values give 0 for the dialog flag and 1 for the preview flag.
		chkDialog.CheckState = CInt(VB.Val(GetSetting(AppName, strKey, "VisDialog", CStr(0))))
		chkVis.CheckState = CInt(VB.Val(GetSetting(AppName, strKey, "Vis", CStr(1))))

	End Sub
	
	Private Function GetRegName(ByVal idx As Integer) As String
		Dim tmp As String
		tmp = ""

		' Maps by the item data at position idx, not by idx itself. It returns an empty string
		' when no case matches.
		Select Case VB6.GetItemData(lst, idx)
			Case 0
				tmp = "rptFaktura"
			Case 1
				tmp = "rptStandard"
			Case 2
				tmp = "rptOrdre"
			Case 3
				tmp = "rptArbeidskort"
			Case 4
				tmp = "rptAvvikskort"
		End Select
		
		GetRegName = tmp
		
	End Function
End Class
