' Holds a record ID and reads from the lab database through mod_Main.LabCon. AvvikTypeAvID returns
' the Tekst of one AvvikType row. GetSum totals the Journal rows of one TSkjema whose Kode matches
' oKodeVare. It takes off each row's percentage discount and adds VAT at Firm.MvaSats only on rows
' whose Mva field is nonzero. Each method opens and closes its own recordset, so the class keeps
' no open state between calls.
Option Strict Off
Option Explicit On
Public Class cls_Nota
	
	Private mvarID As Integer
	Public Property ID() As Integer
		Get
			ID = mvarID
		End Get
		Set(ByVal Value As Integer)
			mvarID = Value
		End Set
	End Property

	''' <summary>
	''' The ID is joined straight into the SQL text, and the result is an empty string when no
	''' AvvikType row has that ID.
	''' </summary>
	Public Function AvvikTypeAvID(ByRef ID As Integer) As String
		Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset
        ' A forward-only, read-only cursor is enough here because only the first row is read.
        rs.Open("Select * From AvvikType Where ID=" & ID, mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If Not rs.EOF Then
            AvvikTypeAvID = mod_Main.BStr(rs.Fields("Tekst").Value)
		Else
			AvvikTypeAvID = ""
		End If
		rs.Close()
		
	End Function

    Public Sub Ordre_Calc(ByVal OrdreID As Long)

    End Sub

    Public Function GetSum(ByVal Id As Long) As Double
        Dim Pris As Double, sSum As Double
        Dim Antall As Single
        Dim Rabatt As Single
        Dim Sum As Double
        Dim PrisEks As Double, PrisUtenMVA As Double
        Dim MVASumUtenRabatt As Double, MVASumEksUtenRabatt As Double
        Dim Mva As Single
        Dim SumMedMVA As Double, SumMedMVAEks As Double
        Dim RabattSumMedMVA As Double, RabattSumMedMVAEks As Double

        Antall = 0
        Rabatt = 0

        Pris = 0
        Sum = 0
        PrisEks = 0
        SumMedMVA = 0
        SumMedMVAEks = 0
        MVASumUtenRabatt = 0
        MVASumEksUtenRabatt = 0
        RabattSumMedMVA = 0
        RabattSumMedMVAEks = 0
        Mva = 0
        PrisUtenMVA = 0
        sSum = 0
        Dim rs As ADODB.Recordset
        rs = New ADODB.Recordset

        ' Only rows for this TSkjemaID that also match the module-level oKodeVare are summed.
        rs.Open("Select * From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & Id, mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then

            Do While Not rs.EOF
                ' A null Pris, Ant or Rabatt counts as zero, so such a row adds nothing to the
                ' totals.
                Pris = IIf(IsDBNull(rs.Fields("Pris").Value), 0, rs.Fields("Pris").Value)
                Antall = IIf(IsDBNull(rs.Fields("Ant").Value), 0, rs.Fields("Ant").Value)
                Rabatt = IIf(IsDBNull(rs.Fields("Rabatt").Value), 0, rs.Fields("Rabatt").Value)

                Sum = Antall * Pris
                PrisEks = PrisEks + (Antall * Pris)
                ' Rows with a nonzero Mva go into the VAT-liable totals and all other rows into
                ' the VAT-free totals, each with its own discount sum.
                If rs.Fields("Mva").Value <> 0 Then
                    If Rabatt > 0 Then
                        ' Rabatt is a percentage of the line sum, so Ant 2 at Pris 100 with Rabatt
                        ' 10 gives a discount of 200 / 100 * 10 = 20.
                        RabattSumMedMVA = RabattSumMedMVA + ((Sum / 100) * Rabatt)
                        SumMedMVA = SumMedMVA + Sum
                    Else
                        SumMedMVA = SumMedMVA + Sum
                    End If
                Else
                    If Rabatt > 0 Then
                        RabattSumMedMVAEks = RabattSumMedMVAEks + ((Sum / 100) * Rabatt)
                        SumMedMVAEks = SumMedMVAEks + Sum
                    Else
                        SumMedMVAEks = SumMedMVAEks + Sum
                    End If
                End If
                rs.MoveNext()
            Loop
            ' Result is the discounted liable sum, plus the discounted free sum, plus VAT on the
            ' discounted liable sum only; with liable 200 less 20, free 50 and MvaSats 25 it is
            ' 180 + 50 + 45 = 275.
            sSum = SumMedMVA - RabattSumMedMVA + (SumMedMVAEks - RabattSumMedMVAEks) + ((SumMedMVA - RabattSumMedMVA) / 100) * Firm.MvaSats
        Else
            ' An order with no matching Journal rows totals 0.
            sSum = 0
        End If
        rs.Close()
        GetSum = sSum

    End Function
End Class
