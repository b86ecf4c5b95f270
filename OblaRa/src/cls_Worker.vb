''' <summary>
''' The current worker (table Worker), in the pattern of cls_Firma and cls_Kunde. SetDatabase opens
''' rs on the whole table; SettBruker makes a worker current. tmpID holds the worker that frm_Passord
''' is to confirm.
''' </summary>
Class cls_Worker
    Public rs As ADODB.Recordset
    Public ID As Long
    Public tmpID As Long
    Public Navn As String = ""
    Public UseGrafikk As Boolean
    Public UserAccess As Integer

    Public Sub SettBruker(ByVal BID As Long)
        Dim R As ADODB.Recordset = rsAvID("Select * From Worker Where ID=?", BID)
        If Not R.EOF Then
            ID = BID
            Navn = BStr(R.Fields("Navn").Value)
            UseGrafikk = (BNum(R.Fields("Grafikk").Value) <> 0)
            UserAccess = BNum(R.Fields("Access").Value)
        End If
        R.Close()
    End Sub

    Public Function NavnAvID(ByVal WID As Long) As String
        Dim R As ADODB.Recordset = rsAvID("Select Navn From Worker Where ID=?", WID)
        If Not R.EOF Then NavnAvID = BStr(R.Fields("Navn").Value) Else NavnAvID = ""
        R.Close()
    End Function

    Public Function AvdNavnAvID(ByVal AID As Long) As String
        Dim R As ADODB.Recordset = rsAvID("Select Navn From Avdeling Where ID=?", AID)
        If Not R.EOF Then AvdNavnAvID = BStr(R.Fields("Navn").Value) Else AvdNavnAvID = ""
        R.Close()
    End Function
End Class
