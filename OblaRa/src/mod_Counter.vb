''' <summary>
''' Each Neste function except NesteKundeNr both hands out a number and reserves it, by writing the
''' following value back into the single company record.
''' </summary>
Module mod_Counter

    Function NestePasNr() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        ' Requery first so that a value saved by another session since the last read is seen.
        ' Reading a stale counter would hand out a number already given.
        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen
            ' init til 1000 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NPas").Value) OrElse .Fields("NPas").Value = 0 Then
                ' Null or 0 counts as not yet set, so patient numbers start at 1000: the first
                ' call returns 1000 and stores 1001.
                .Fields("NPas").Value = 1000
            End If
            ' Get next number to assign.
            iRet = .Fields("NPas").Value
            ' Lagre neste nummer.
            .Fields("NPas").Value = .Fields("NPas").Value + 1
            ' The number returned is the one read before the increment. Without Update the raised
            ' value is not saved, and the next call returns the same number again.
            .Update()
        End With


        ' Return next nummer.
        NestePasNr = iRet
    End Function

    Function NesteKvitt() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 1 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NKvitt").Value) OrElse .Fields("NKvitt").Value = 0 Then
                ' Receipts, invoices, credit notes, jobs and orders follow the same rule but start
                ' at 1: the first call returns 1 and stores 2.
                .Fields("NKvitt").Value = 1
            End If
            ' Get next number to assign.
            iRet = .Fields("NKvitt").Value
            ' Lagre neste nummer.
            .Fields("NKvitt").Value = .Fields("NKvitt").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteKvitt = iRet
    End Function
    Function NesteFakt() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 1 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NFaktura").Value) OrElse .Fields("NFaktura").Value = 0 Then
                .Fields("NFaktura").Value = 1
            End If
            ' Get next number to assign.
            iRet = .Fields("NFaktura").Value
            ' Lagre neste nummer.
            .Fields("NFaktura").Value = .Fields("NFaktura").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteFakt = iRet
    End Function

    Function NesteKred() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 1 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NKred").Value) OrElse .Fields("NKred").Value = 0 Then
                .Fields("NKred").Value = 1
            End If
            ' Get next number to assign.
            iRet = .Fields("NKred").Value
            ' Lagre neste nummer.
            .Fields("NKred").Value = .Fields("NKred").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteKred = iRet
    End Function

    Function NesteJobb() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 1 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NJobb").Value) OrElse .Fields("NJobb").Value = 0 Then
                .Fields("NJobb").Value = 1
            End If
            ' Get next number to assign.
            iRet = .Fields("NJobb").Value
            ' Lagre neste nummer.
            .Fields("NJobb").Value = .Fields("NJobb").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteJobb = iRet
    End Function

    Function NesteOrdre() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 1 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NOrdre").Value) OrElse .Fields("NOrdre").Value = 0 Then
                .Fields("NOrdre").Value = 1
            End If
            ' Get next number to assign.
            iRet = .Fields("NOrdre").Value
            ' Lagre neste nummer.
            .Fields("NOrdre").Value = .Fields("NOrdre").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteOrdre = iRet
    End Function

    Function NesteBooking() As Integer
        '=========================================================
        'Dette er Læringsvarianten av funksjonen
        '=========================================================
        Dim iRet As Integer

        With Firm.rs
            ' Refresh.
            .Requery()
            .MoveFirst()  ' ges alltid første record (og bare en) i firma tabellen

            ' init til 10000 hvis tallet ikke er innført ennå.
            If IsDBNull(.Fields("NBooking").Value) OrElse .Fields("NBooking").Value = 0 Then
                ' Bookings start at 10000: the first call returns 10000 and stores 10001.
                .Fields("NBooking").Value = 10000
            End If
            ' Get next number to assign.
            iRet = .Fields("NBooking").Value
            ' Lagre neste nummer.
            .Fields("NBooking").Value = .Fields("NBooking").Value + 1
            .Update()
        End With


        ' Return next nummer.
        NesteBooking = iRet
    End Function

    ''' <summary>
    ''' Unlike the counters above, this only reads and stores nothing. The number is taken only once
    ''' a contact with it is saved, so two calls before that return the same number.
    ''' </summary>
    Function NesteKundeNr() As Integer
        '=========================================================
        '"Vanlig" Varianten av funksjonen
        'Finner siste nummeret i Kontakt tabellen og retunerer neste nummer
        '=========================================================
        Dim rs As New ADODB.Recordset
        ' MAX over an empty table gives one row holding Null, which the second check handles. The
        ' EOF check covers a result with no row at all.
        rs.Open("SELECT Max(Kontakt.KundeNr) AS MaxOfKundeNr FROM Kontakt;", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        'Hvis ingen kunder er registert enda
        If rs.EOF Then
            NesteKundeNr = 1000
        ElseIf IsDBNull(rs.Fields("MaxOfKundeNr").Value) Then 'vet ikke er dette nødvendig i MSAccess, men nødvendig i SQLServer
            NesteKundeNr = 1000
        Else
            ' If the highest stored customer number is 1523, this returns 1524.
            NesteKundeNr = BNum(rs.Fields("MaxOfKundeNr").Value) + 1
        End If
        rs.Close()
    End Function

End Module
