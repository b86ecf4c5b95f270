' Registers a bank or post giro payment as a journal row, either against one invoice or, when
' Akonto is set, as an on-account payment for the current customer. The caller sets FaktID, bFull
' and Akonto before the form loads. Load opens the invoice into FaktRS and takes its remaining
' balance as the upper limit. OK then validates the amount and bank date, lowers or clears that
' balance and appends a negated-amount row to the shared journal recordset Jr.rs.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm_BetalingGiro
	Inherits System.Windows.Forms.Form
	
	Public FaktID As Integer
	''' <summary>
	''' When True the amount box is read-only and prefilled with the whole remaining balance; when
	''' False the entry is a part payment and must be above zero.
	''' </summary>
	Public bFull As Boolean
	''' <summary>
	''' In this mode Load opens no invoice, and OK only checks that the amount is numeric before
	''' calling RegAKonto.
	''' </summary>
	Public Akonto As Boolean = False
	Dim FaktRS As New ADODB.Recordset
	
	''' <summary>
	''' Remaining balance read at load; OK refuses larger amounts. It stays 0 in a-konto mode, where
	''' it is not checked.
	''' </summary>
	Dim MaxBel As Double

	#Region "Form Actions"
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		If Akonto = True Then
			If Not IsNumeric(txtHon.Text) Then
				MessageBox.Show("Beløp må være ett tall.", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				txtHon.Focus()
				GoTo EventExitSub
			End If
			RegAKonto()
			Me.Close()
			GoTo EventExitSub
		End If
		
		
		'Test at bel is not greater than Restbel
		If IsNumeric(txtHon.Text) Then
			If CDbl(txtHon.Text) > MaxBel Then
				MessageBox.Show("Beløp kan ikke være større enn restbeløp!", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
				txtHon.Focus()
				GoTo EventExitSub
			End If
		Else
			MessageBox.Show("Beløp må være ett tall.", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			txtHon.Focus()
			GoTo EventExitSub
		End If
		
		' With bFull set, zero is allowed here, e.g. an invoice whose RestBel is 0 is prefilled as
		' "0,00" and still passes.
		If BNum(txtHon.Text) <= 0 And bFull = False Then
			MessageBox.Show("Beløp må være større enn 0 ved delinnbetalinger.", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			txtHon.Focus()
			GoTo EventExitSub
		End If
		
		If CDate(dFormat(cboDato.Value)) > CDate(dFormat(Now)) Then
			MessageBox.Show("Bankdato kan ikke være større enn dagens dato.", "Feil!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
			cboDato.Focus()
			GoTo EventExitSub
		End If
		
		
		If FaktRS.EOF = False Then
			' An amount equal to the balance marks the invoice paid and dated; any other amount is
			' subtracted, e.g. RestBel 1000 with 400 paid leaves 600 and Betalt unchanged.
			If CDbl(txtHon.Text) = FaktRS.Fields("RestBel").Value Then
				FaktRS.Fields("RestBel").Value = 0
				FaktRS.Fields("Betalt").Value = -1
				FaktRS.Fields("BetDato").Value = dFormat(Now)
				FaktRS.Fields("BankDato").Value = dFormat(cboDato.Value)
				
				'=== Set all skjema to finished IF ALL ARE PAID ===
				Dim JourOv As New Recordset
				' Journal rows of this invoice carrying the TSkjema code hold the form IDs; each
				' such TSkjema gets status nFaktBetalt, but only when the invoice is cleared.
				JourOv.Open("Select * From Journal Where FaktID=" & FaktRS.Fields("ID").Value & " And Kode=" & oKodeTSkjema, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
				If JourOv.EOF = False Then
					Do Until JourOv.EOF
						LabCon.Execute("Update TSkjema Set StatusID=" & Ordrestatus.nFaktBetalt & " Where ID=" & JourOv.Fields("TSkjemaID").Value)
						JourOv.MoveNext()
					Loop
				End If
				JourOv.Close()
				
			Else
				FaktRS.Fields("RestBel").Value = FaktRS.Fields("RestBel").Value - CDbl(txtHon.Text)
			End If
			' The invoice change is saved before the journal row is added, so the balance is
			' already changed if the journal insert fails.
			FaktRS.Update()
		End If
		
		' The amount is stored negated in Pris and Hon so the payment offsets the invoiced amounts
		' for the same customer and invoice.
		Jr.rs.AddNew()
		Jr.rs.Fields("WID").Value = Wkr.ID
		Jr.rs.Fields("KID").Value = FaktRS.Fields("KID").Value
		If bFull = True Then
			If optBankgiro.Checked = True Then
				Jr.rs.Fields("Kode").Value = oKodeBank
				Jr.rs.Fields("Tekst").Value = "Bankgiro innbetaling for faktura nr. " & FaktRS.Fields("Nr").Value & " Kr " & VB6.Format(CDbl(txtHon.Text), "Fixed") & " " & dFormat(cboDato.Value)
			ElseIf optPostgiro.Checked = True Then 
				Jr.rs.Fields("Kode").Value = oKodePost
				Jr.rs.Fields("Tekst").Value = "Postgiro innbetaling for faktura nr. " & FaktRS.Fields("Nr").Value & " Kr " & VB6.Format(CDbl(txtHon.Text), "Fixed") & " " & dFormat(cboDato.Value)
			End If
		Else
			If optBankgiro.Checked = True Then
				Jr.rs.Fields("Kode").Value = oKodeBank
				Jr.rs.Fields("Tekst").Value = "Bankgiro delinnbetaling for faktura nr. " & FaktRS.Fields("Nr").Value & " Kr " & VB6.Format(CDbl(txtHon.Text), "Fixed") & " " & dFormat(cboDato.Value)
			ElseIf optPostgiro.Checked = True Then 
				Jr.rs.Fields("Kode").Value = oKodePost
				Jr.rs.Fields("Tekst").Value = "Postgiro delinnbetaling for faktura nr. " & FaktRS.Fields("Nr").Value & " Kr " & VB6.Format(CDbl(txtHon.Text), "Fixed") & " " & dFormat(cboDato.Value)
			End If
		End If
		Jr.rs.Fields("FaktID").Value = FaktID
		Jr.rs.Fields("Status").Value = "B"
		Jr.rs.Fields("Fakturert").Value = -1
		Jr.rs.Fields("Dato").Value = dFormat(Now)
		Jr.rs.Fields("Pris").Value = CDbl(txtHon.Text) * - 1
		Jr.rs.Fields("Hon").Value = CDbl(txtHon.Text) * - 1
		Jr.rs.Fields("Ant").Value = 1
		Jr.rs.Update()
		
		Me.Close()
EventExitSub: 
	End Sub

	Private Sub frm_BetalingGiro_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		cboDato.Value = Now
		
		If Akonto = True Then
			Me.Text = "Registrer á konto betaling"
			GoTo EventExitSub
		End If
		
		If FaktID > 0 Then
			' Closes a recordset left open by an earlier load before reopening it for the current
			' FaktID.
			If FaktRS.State <> ADODB.ObjectStateEnum.adStateClosed Then FaktRS.Close()
			FaktRS.Open("Select * From Faktura Where ID=" & FaktID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
		End If
		
		If bFull = True Then
			txtHon.ReadOnly = True
		Else
			txtHon.ReadOnly = False
		End If
		
		' When the query finds no invoice the form closes without showing an amount.
		If FaktRS.EOF = False Then
			MaxBel = BNum(FaktRS.Fields("RestBel").Value)
			
			If bFull Then
				txtHon.Text = VB6.Format(FaktRS.Fields("RestBel").Value, "Fixed")
			Else 
				' Uses a comma as the decimal separator, matching the amount format the form
				' expects.
				txtHon.Text = "0,00"
			End If
		Else
			Me.Close()
		End If
EventExitSub: 
	End Sub
	
	
	Private Sub txtHon_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtHon.Enter
		' Selecting all on entry lets typing replace the prefilled amount.
		txtHon.SelectAll()
	End Sub
	
	''' <summary>
	''' Adds an unbilled row (Fakturert False, Status U) for the current Kunde with the negated
	''' amount, today as Dato and the bank date as RefDato; nothing is written when neither giro
	''' option is checked, and the form closes in both cases.
	''' </summary>
	Private Sub RegAKonto()
		Select Case True
			Case optBankgiro.Checked, optPostgiro.Checked
				Jr.rs.AddNew()
				Jr.rs.Fields("Fakturert").Value = False
				Jr.rs.Fields("WID").Value = Wkr.ID
				Jr.rs.Fields("Dato").Value = Today
				Jr.rs.Fields("RefDato").Value = cboDato.Value
				Jr.rs.Fields("Hon").Value = CDbl(txtHon.Text) * - 1
				
				Jr.rs.Fields("Status").Value = "U"
				Jr.rs.Fields("KID").Value = Kunde.ID
				Jr.rs.Fields("CodeX").Value = 1
				
				Select Case True
					Case optBankgiro.Checked
						Jr.rs.Fields("Tekst").Value = "Bankgiro á konto innbetaling,  " & cboDato.Value
						Jr.rs.Fields("Kode").Value = oKodeBank
					Case optPostgiro.Checked
						Jr.rs.Fields("Tekst").Value = "Postgiro á konto innbetaling,  " & cboDato.Value
						Jr.rs.Fields("Kode").Value = oKodePost
				End Select
				Jr.rs.Update()
		End Select
		
		Me.Close()
	End Sub
	#End Region 
End Class
