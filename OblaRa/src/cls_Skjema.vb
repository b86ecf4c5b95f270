''' <summary>
''' Look-ups and updates of one work order (table TSkjema) by its ID.
''' </summary>
Class cls_Skjema
    ''' <summary>The order's JobbNr, 0 for an unknown ID.</summary>
    Public Function NoAvID(ByVal ID As Long) As Long
        Dim R As ADODB.Recordset = rsAvID("Select JobbNr From TSkjema Where ID=?", ID)
        If Not R.EOF Then NoAvID = BNum(R.Fields("JobbNr").Value)
        R.Close()
    End Function

    ''' <summary>The invoice the order is billed on, 0 when none.</summary>
    Public Function FaktIDAvSkjemaID(ByVal ID As Long) As Long
        Dim R As ADODB.Recordset = rsAvID("Select FaktID From TSkjema Where ID=?", ID)
        If Not R.EOF Then FaktIDAvSkjemaID = BNum(R.Fields("FaktID").Value)
        R.Close()
    End Function

    ''' <summary>
    ''' The order's fee before discount: Ant * Pris of its product lines (Kode 110000). It is the
    ''' basis that FinnKundeRabatt looks the customer's discount up by.
    ''' </summary>
    Public Function Regn_TotalHon(ByVal ID As Long) As Double
        Dim R As ADODB.Recordset = rsAvID("Select Ant, Pris From Journal Where Kode=" & oKodeVare & " And TSkjemaID=?", ID)
        Do While Not R.EOF
            Regn_TotalHon = Regn_TotalHon + BNum(R.Fields("Ant").Value) * BNum(R.Fields("Pris").Value)
            R.MoveNext()
        Loop
        R.Close()
    End Function

    ''' <summary>
    ''' Puts the order in the appointment book (table Timebok) at its finish time (TSkjema.Ferdig) in
    ''' its book (TSkjema.Bok), or takes it out when it has neither.
    ''' </summary>
    Public Sub OppTimebok(ByVal ID As Long)
        Dim S As ADODB.Recordset = rsAvID("Select * From TSkjema Where ID=?", ID)
        Dim T As ADODB.Recordset = rsAvID("Select * From Timebok Where TSkjemaID=?", ID)
        If S.EOF OrElse IsDBNull(S.Fields("Ferdig").Value) OrElse BNum(S.Fields("Bok").Value) = 0 Then
            Do While Not T.EOF
                T.Delete()
                T.MoveNext()
            Loop
        Else
            If T.EOF Then
                T.AddNew()
                T.Fields("TSkjemaID").Value = ID
                T.Fields("Lengde").Value = 60
            End If
            T.Fields("Dato").Value = S.Fields("Ferdig").Value
            T.Fields("Bok").Value = S.Fields("Bok").Value
            T.Fields("KID").Value = S.Fields("KID").Value
            T.Fields("WID").Value = S.Fields("WID").Value
            T.Fields("Tekst").Value = BStr(S.Fields("PasNavn").Value) & " " & BStr(S.Fields("Arbeid").Value)
            T.Update()
        End If
        T.Close()
        S.Close()
    End Sub
End Class
