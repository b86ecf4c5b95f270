' Each public function opens its own ADODB recordset on the shared LabCon connection, runs one
' query against the Journal table and reads a single value from it. The functions need no call
' order and share no state. The sum functions add up Hon, or Pris in one case, for a KID, in most
' cases within an inclusive Fra–Til date range built with sqlDato and filtered by Kode constants.
' A NULL sum or an empty result gives 0. The date functions return the latest or earliest Dato for
' a KID, falling back to the end or start of the current year. VareTekstFromJournal only parses
' text.
Option Strict Off
Option Explicit On
Friend Class cls_Journal
	Public rs As New ADODB.Recordset

    Private mvarBildeSti As String

    Public Property BildeSti() As String
        Get
            BildeSti = mvarBildeSti
        End Get
        Set(ByVal Value As String)
            mvarBildeSti = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns True only when a Journal row with this ID exists and its Fakturert value is not 0. A
    ''' missing row leaves the default False.
    ''' </summary>
    Public Function ErFakturert(ByRef ID As Long) As Boolean
        Dim R As New ADODB.Recordset
        On Error GoTo foundError
        R.Open("Select ID, Fakturert From Journal Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not R.EOF Then
            If Not R.Fields("Fakturert").Value = 0 Then ErFakturert = True
        End If
        R.Close()
        Exit Function
' Any error shows its number and description and then returns True, so a failed lookup is reported
' the same way as the True case.
foundError: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		ErFakturert = True
	End Function
	''' <summary>
	''' Sums Hon for one KID over the dates Fra to Til, both inclusive through Between. Only rows
	''' with FaktID = 0 and Kode = oKodeVare count, and there is no Slettet condition here.
	''' </summary>
	Public Function IOrdre(ByRef KID As Long, ByRef Fra As Date, ByRef Til As Date) As Double
		Dim R As New ADODB.Recordset
        With R
            .Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal WHERE (((Journal.FaktID)=0) AND ((Journal.KID)=" & KID & ") AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.Kode)=" & oKodeVare & "));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			' A SUM query returns one row even when nothing matches, with a NULL value in that
			' case. The IsDBNull branch is what turns "no rows" into 0, and the EOF branch is only
			' a guard.
			If Not .EOF Then
				If Not IsDBNull(.Fields("SumOfHon").Value) Then
					IOrdre = BNum(.Fields("SumOfHon").Value)
				Else
					IOrdre = 0
				End If
			Else
				IOrdre = 0
			End If
			.Close()
		End With
	End Function
	''' <summary>
	''' Sums Pris, not Hon, for rows that are not deleted and whose Kode is oKodeFaktura or
	''' oKodeDelFaktura. The Or sits in its own parentheses so that it stays inside the AND
	''' conditions.
	''' </summary>
	Public Function Fakturert(ByRef KID As Long, ByRef Fra As Date, ByRef Til As Date) As Double
		Dim R As New ADODB.Recordset
        With R
            .Open("SELECT Sum(Journal.Pris) AS SumOfPris From Journal WHERE (((Journal.Slettet)=0) AND ((Journal.KID)=" & KID & ") AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.Kode)=" & oKodeFaktura & " Or (Journal.Kode)=" & oKodeDelFaktura & ") AND ((Journal.Slettet)=0));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
			If Not .EOF Then
				If Not IsDBNull(.Fields("SumOfPris").Value) Then
					Fakturert = BNum(.Fields("SumOfPris").Value)
				Else
					Fakturert = 0
				End If
			Else
				Fakturert = 0
			End If
			.Close()
		End With
	End Function
	''' <summary>
	''' Same pattern as Fakturert, but it sums Hon for the Kode values oKodeBank or oKodePost.
	''' </summary>
	Public Function Innbet(ByRef KID As Long, ByRef Fra As Date, ByRef Til As Date) As Double
		Dim R As New ADODB.Recordset
        With R
            .Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal WHERE (((Journal.KID)=" & KID & ") AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.Kode)=" & oKodeBank & " Or (Journal.Kode)=" & oKodePost & ") AND ((Journal.Slettet)=0));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                If Not IsDBNull(.Fields("SumOfHon").Value) Then
                    Innbet = BNum(.Fields("SumOfHon").Value)
                Else
                    Innbet = 0
                End If
            Else
                Innbet = 0
            End If
            .Close()
        End With
    End Function
	''' <summary>
	''' Sums Hon for the single Kode value oKodeKontant over the date range, ignoring deleted rows.
	''' </summary>
	Public Function Kontant(ByRef KID As Long, ByRef Fra As Date, ByRef Til As Date) As Double
		Dim R As New ADODB.Recordset
        With R
            .Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal WHERE (((Journal.KID)=" & KID & ") AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.Kode)=" & oKodeKontant & ") AND ((Journal.Slettet)=0));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                If Not IsDBNull(.Fields("SumOfHon").Value) Then
                    Kontant = BNum(.Fields("SumOfHon").Value)
                Else
                    Kontant = 0
                End If
            Else
                Kontant = 0
            End If
            .Close()
        End With
    End Function
	''' <summary>
	''' Sums Hon over every non-deleted row of the KID, with no date or Kode filter, so all codes
	''' are combined with the signs they are stored with.
	''' </summary>
	Public Function Saldo(ByRef KID As Long) As Double
		Dim R As New ADODB.Recordset
        With R
            .Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal WHERE (((Journal.KID)=" & KID & ") AND ((Journal.Slettet)=0));", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not .EOF Then
                If Not IsDBNull(.Fields("SumOfHon").Value) Then
                    Saldo = BNum(.Fields("SumOfHon").Value)
                Else
                    Saldo = 0
                End If
            Else
                Saldo = 0
            End If
            .Close()
        End With
    End Function
	''' <summary>
	''' Cuts out the text between the "stk." or "gr." marker and the "á" marker. Example: "2 stk.
	''' Eple á 10" gives i = 3+5 = 8 and j = 13+2 = 15, so Mid takes (15-8)-3 = 4 characters, giving
	''' "Eple". "stk." is checked before "gr.".
	''' </summary>
	Public Function VareTekstFromJournal(ByRef Tekst As String) As String
		Dim i, j As Short
		If InStr(1, Tekst, "stk.") > 0 Then
			i = InStr(1, Tekst, "stk.") + 5
		ElseIf InStr(1, Tekst, "gr.") > 0 Then 
			i = InStr(1, Tekst, "gr.") + 4
		End If
		If InStr(1, Tekst, "á") > 0 Then
			j = InStr(1, Tekst, "á") + 2
		End If
		' If either marker is missing, the text is returned whole, passed through BStr.
		If i > 0 And j > 0 Then
			VareTekstFromJournal = Mid(Tekst, i, (j - i) - 3)
		Else
			VareTekstFromJournal = BStr(Tekst)
		End If
	End Function
	''' <summary>
	''' MAX over no rows returns NULL, which fails IsDate, so a KID without journal rows gets 31.12
	''' of the current year.
	''' </summary>
	Public Function MaxJournalDato(ByVal KID As Long) As Date
		Dim R As New ADODB.Recordset
        Dim lDato As Date

        R.Open("SELECT MAX(Dato) AS Dato FROM Journal WHERE (KID = " & KID & ")", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not R.EOF Then
            If IsDate(R.Fields("Dato").Value) Then
                lDato = CDate(DFormat(R.Fields("Dato").Value))
            Else
                ' CDate parses this day.month.year string under the current culture settings.
                lDato = CDate("31.12." & CStr(Year(Today)))
            End If
        Else
            lDato = CDate("31.12." & CStr(Year(Today)))
        End If
        MaxJournalDato = lDato
    End Function
    ''' <summary>
    ''' Mirrors MaxJournalDato, but with a fallback of 01.01 of the current year.
    ''' </summary>
    Public Function MinJournalDato(ByVal KID As Long) As Date
        Dim R As New ADODB.Recordset
        Dim lDato As Date
        R.Open("SELECT MIN(Dato) AS Dato FROM Journal WHERE (KID = " & KID & ")", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not R.EOF Then
            If IsDate(R.Fields("Dato").Value) Then
                ' The result of DFormat and the fallback string are assigned straight to a Date,
                ' which Option Strict Off converts implicitly.
                lDato = DFormat(R.Fields("Dato").Value)
            Else
                lDato = "01.01." & CStr(Year(Today))
            End If
        Else
            lDato = "01.01." & CStr(Year(Today))
        End If
        MinJournalDato = lDato
    End Function


End Class
