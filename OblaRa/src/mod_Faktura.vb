''' <summary>
''' Builds and outputs invoice-related reports and computes payment reference check digits. Each
''' Print routine sets key fields on a report object, calls Run, then either shows the result in a
''' PreviewForm or sends it straight to the printer. Stored settings read through GetSetting choose
''' between the two. The OCR functions share one mod-10 scheme: digits are weighted 2, 1, 2, … from
''' the right, two-digit products are reduced to their digit sum, and the check digit is (10 - sum
''' mod 10) mod 10. FinnKundeRabatt reads a contact's discount bands from the Kontakt table over
''' LabCon.
''' </summary>
Module mod_Faktura

    ''' <summary>
    ''' Shows or prints one invoice, or a collective invoice when Samle is True. A True Vis forces
    ''' preview; otherwise the stored rptFaktura/Vis setting decides, and it defaults to preview
    ''' when nothing is stored.
    ''' </summary>
    Sub PrintFaktura(ByRef ID As Integer, ByVal Kopi As Boolean, Optional ByRef Samle As Boolean = False, Optional ByVal SpesOrdre As Boolean = True, Optional ByVal Vis As Boolean = False)
        Dim bVis As Boolean
        Cursor.Current = Cursors.WaitCursor
        If Vis = True Then
            bVis = True
        Else
            bVis = GetSetting(AppName, "rptFaktura", "Vis", True)
        End If
        If Not Samle Then
            With New rpt_Faktura
                Dim rstKredit As ADODB.Recordset
                rstKredit = New ADODB.Recordset
                ' For a single invoice, the Kredit column of the invoice row is copied to
                ' Kreditnota before Run. If no row matches ID, the property keeps the report's
                ' default.
                rstKredit.Open("Select ID,Kredit From Faktura Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rstKredit.EOF Then .Kreditnota = rstKredit.Fields("Kredit").Value
                rstKredit.Close()

                .FaktID = ID
                .Kopi = Kopi
                If bVis Then
                    .Run()
                    ' The preview window becomes an MDI child of Application.OpenForms(0), so the
                    ' first open form must be able to host MDI children.
                    With New PreviewForm(.Document)
                        .Text = "Fakturakopi: " & Fakt.NrAvID(ID)
                        .MdiParent = Application.OpenForms(0)
                        .Show()
                        .BringToFront()
                    End With
                Else
                    .Run()
                    ' The VisDialog setting (default True) is passed as Print's first argument;
                    ' the second is always False here.
                    .Document.Print(GetSetting(AppName, "rptFaktura", "VisDialog", True), False)
                End If
            End With
        Else
            ' The collective path skips the credit-note lookup and forwards SpesOrdre plus the raw
            ' Vis parameter as UseVis, not the resolved bVis.
            With New rpt_SamleFaktura
                .FaktID = ID
                .Kopi = Kopi
                .SpesOrdre = SpesOrdre
                .UseVis = Vis
                If bVis Then
                    .Run()
                    With New PreviewForm(.Document)
                        .MdiParent = Application.OpenForms(0)
                        .Text = "Fakturakopi: " & Fakt.NrAvID(ID)
                        .Show()
                    End With
                Else
                    .Run()
                    .Document.Print(GetSetting(AppName, "rptFaktura", "VisDialog", True), False)
                End If
            End With
        End If
        ' The wait cursor set at the start is restored here after either branch.
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Outside Samle mode it follows the same rptFaktura settings as PrintFaktura. In Samle mode it
    ''' always prints directly and ignores the stored settings.
    ''' </summary>
    Sub PrintFaktura2(ByRef ID As Integer, Optional ByRef Samle As Boolean = False)
        Dim rpt As New rpt_Faktura2
        With rpt
            .FaktID = ID
        End With
        If Not Samle Then
            If GetSetting(AppName, "rptFaktura", "Vis", True) Then
                With rpt
                    .Run()
                    With New PreviewForm(.Document)
                        .MdiParent = Application.OpenForms(0)
                        .Show()
                    End With
                End With
            Else
                With rpt
                    .Run()
                    .Document.Print(GetSetting(AppName, "rptFaktura", "VisDialog", True), False)
                End With
            End If
        Else
            rpt.Run()
            ' All three arguments are False, so no setting is consulted for this output.
            rpt.Document.Print(False, False, False)
        End If
    End Sub

    ''' <summary>
    ''' Report for one job on an invoice; its preview or print choice is read from the rptStandard
    ''' section instead of rptFaktura.
    ''' </summary>
    Sub PrintArbBesk(ByRef FaktID As Integer, ByRef JobbNr As Integer)
        Dim rpt As New rpt_ArbBesk
        With rpt
            .FaktID = FaktID
            .Jobbnr = JobbNr
        End With
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            With rpt
                .Run()
                With New PreviewForm(.Document)
                    .MdiParent = Application.OpenForms(0)
                    .Show()
                End With
            End With
        Else
            With rpt
                .Run()
                .Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Inkasso, KID and PurreStatus are passed unchanged to the report, which uses the same
    ''' rptFaktura preview and dialog settings as invoices.
    ''' </summary>
    Sub PrintPurring(ByRef ID As Long, ByRef Inkasso As Boolean, ByVal KID As Long, ByVal PurreStatus As Integer)
        Dim rpt As New rpt_Purring
        With rpt
            .Inkasso = Inkasso
            .FaktID = ID
            .KID = KID
            .Purrestatus = PurreStatus
        End With
        If GetSetting(AppName, "rptFaktura", "Vis", True) Then
            With rpt
                .Run()
                With New PreviewForm(.Document)
                    .MdiParent = Application.OpenForms(0)
                    .Show()
                End With
            End With
        Else
            With rpt
                .Run()
                .Document.Print(GetSetting(AppName, "rptFaktura", "VisDialog", True), False)
            End With
        End If
    End Sub

    ''' <summary>
    ''' Same settings handling as PrintPurring, but without an Inkasso flag.
    ''' </summary>
    Sub PrintInkasso(ByRef ID As Long, ByVal KID As Long, ByVal PurreStatus As Integer)
        Dim rpt As New rpt_Inkasso
        With rpt
            .FaktID = ID
            .KID = KID
            .PurreStatus = PurreStatus
        End With
        If GetSetting(AppName, "rptFaktura", "Vis", True) Then
            With rpt
                .Run()
                With New PreviewForm(.Document)
                    .MdiParent = Application.OpenForms(0)
                    .Show()
                End With
            End With
        Else
            With rpt
                .Run()
                .Document.Print(GetSetting(AppName, "rptFaktura", "VisDialog", True), False)
            End With
        End If
    End Sub

    'OCR
    Function Make_KID(ByVal FaktNr As Long) As String
        ' Returns the invoice number zero-padded to eight digits followed by one mod-10 check
        ' digit. Example: 1234 becomes 00001234; from the right 4*2=8, 3, 2*2=4, 1, then zeros,
        ' for a total of 16 and a check digit of 10-6=4, giving 000012344.
        Dim strFaktnr As String
        Dim sum1, sum2, sum3, sum4, sum5, sum6, sum7, sum8 As String
        Dim res1, res2, res3, Total, Result As String
        Dim CheckDigit As String
        Dim CH1, CH2, CH3, CH4, CH5, CH6, CH7, CH8 As String

        ' Only the first eight characters of this string are used later, so a longer number is cut
        ' to its leading eight digits.
        strFaktnr = Format(FaktNr, "00000000")

        ' CHn holds the first n characters; its last character (res1 to res7) is the next digit,
        ' and CH1 itself is the first digit.
        CH1 = Left(strFaktnr, 1)
        CH2 = Left(strFaktnr, 2)
        CH3 = Left(strFaktnr, 3)
        CH4 = Left(strFaktnr, 4)
        CH5 = Left(strFaktnr, 5)
        CH6 = Left(strFaktnr, 6)
        CH7 = Left(strFaktnr, 7)
        CH8 = Left(strFaktnr, 8)

        res1 = Right(CH2, 1)
        res2 = Right(CH3, 1)
        res3 = Right(CH4, 1)
        Dim res4 As String = Right(CH5, 1)
        Dim res5 As String = Right(CH6, 1)
        Dim res6 As String = Right(CH7, 1)
        Dim res7 As String = Right(CH8, 1)

        ' Positions counted from the right alternate weight 2 and weight 1, starting with 2 on the
        ' last digit. The multiplication relies on VB converting the digit text to a number.
        sum1 = 2 * res7
        sum2 = 1 * res6
        sum3 = 2 * res5
        sum4 = 1 * res4
        sum5 = 2 * res3
        sum6 = 1 * res2
        sum7 = 2 * res1
        sum8 = 1 * CH1

        ' A two-digit product (10 to 18) is replaced by its digit sum, e.g. 7*2=14 becomes 5.
        If Len(sum1) > 1 Then
            sum1 = Val(Left(sum1, 1)) + Val(Right(sum1, 1))
        End If
        If Len(sum2) > 1 Then
            sum2 = Val(Left(sum2, 1)) + Val(Right(sum2, 1))
        End If
        If Len(sum3) > 1 Then
            sum3 = Val(Left(sum3, 1)) + Val(Right(sum3, 1))
        End If
        If Len(sum4) > 1 Then
            sum4 = Val(Left(sum4, 1)) + Val(Right(sum4, 1))
        End If
        If Len(sum5) > 1 Then
            sum5 = Val(Left(sum5, 1)) + Val(Right(sum5, 1))
        End If
        If Len(sum6) > 1 Then
            sum6 = Val(Left(sum6, 1)) + Val(Right(sum6, 1))
        End If
        If Len(sum7) > 1 Then
            sum7 = Val(Left(sum7, 1)) + Val(Right(sum7, 1))
        End If
        If Len(sum8) > 1 Then
            sum8 = Val(Left(sum8, 1)) + Val(Right(sum8, 1))
        End If


        Total = CStr(Val(sum1) + Val(sum2) + Val(sum3) + Val(sum4) + Val(sum5) + Val(sum6) + Val(sum7) + Val(sum8))
        Result = Right(Total, 1)

        ' Only the last digit of the total matters, which equals the sum mod 10.
        If Result = 0 Then       ' If the remainder is 0 the check digit is 0
            CheckDigit = 0
        Else
            CheckDigit = 10 - Val(Right(Total, 1))
        End If
        ' Digits are reassembled in their original order with the check digit appended; LTrim
        ' removes the leading space that Str adds.
        Make_KID = LTrim(Str(CH1)) & LTrim(Str(res1)) & LTrim(Str(res2)) & LTrim(Str(res3)) & LTrim(Str(res4)) & LTrim(Str(res5)) & LTrim(Str(res6)) & LTrim(Str(res7)) & LTrim(Str(CheckDigit))

    End Function
    ''' <summary>
    ''' Formats a number as a fixed-width string padded on the left with zeros, with desimaler
    ''' digits after a '.' when desimaler is above zero. Example strzero(12.5, 7, 2): the integer
    ''' part is 12 and Int(1250) gives decimals 50. These become '  12' plus '.50', and the spaces
    ''' turn into zeros: '0012.50'. strzero(42, 5, 0) gives '00042'.
    ''' </summary>
    Function strzero(ByVal tall As Double, ByVal lengde As Integer, ByVal desimaler As Integer) As String
        Dim wHeltall, wDesimal As Long
        Dim i As Integer
        Dim ddesimal As String
        Dim blank As String = ""
        Dim retStr As String = ""
        ' A string of lengde spaces serves as left padding; taking the rightmost characters of
        ' padding plus number right-aligns the value.
        For i = 1 To lengde
            blank = blank & " "
        Next

        If IsDBNull(tall) Then
            tall = 0.0
        End If

        wHeltall = Fix(tall)
        wDesimal = Val(Mid(CStr(tall - wHeltall), 3))
        wDesimal = Val(Left(CStr(wDesimal) & blank, desimaler))
        If desimaler = 0 Then
            blank = Right(blank & CStr(wHeltall), lengde - desimaler)
        Else
            ' Decimals come from truncating tall scaled by 10^desimaler and keeping the last
            ' desimaler digits, so they are cut, not rounded.
            ddesimal = Right(Str(Int(tall * 10 ^ desimaler)), desimaler)
            ' One place of the width is reserved for the decimal point. A value wider than the
            ' remaining space keeps only its rightmost digits.
            blank = Right(blank & CStr(wHeltall), lengde - desimaler - 1) & "." & CStr(ddesimal)
        End If

        ' Every space, whether padding or left over from Str, becomes '0'.
        For i = 1 To lengde
            If Mid(blank, i, 1) = " " Then
                retStr = retStr & "0"
            Else
                retStr = retStr & Mid(blank, i, 1)
            End If
        Next
        strzero = retStr
    End Function
    ''' <summary>
    ''' Returns strRefNo unchanged when it is non-empty. Otherwise it builds a new reference from
    ''' strOCRID, the invoice number padded to nine digits, a one-digit sub id and a mod-10 check
    ''' digit.
    ''' </summary>
    Function MakeNOCR(ByVal strRefNo As String, ByVal strOCRID As String, ByVal FaktNo As String) As String
        Dim i, Length, Vekt As Integer
        Dim ReferenceNo As Integer
        Dim Addition As Integer
        Dim rst As ADODB.Recordset
        Dim strSubRef As String = ""
        Dim SubCheck As Boolean
        If Len(strRefNo) = 0 Then   'forslag til utregnet kid gjelder ikke, ny må beregnes
            strRefNo = strOCRID & Format(BNum(FaktNo), "000000000")

            'sjekk eksisterende kid og finn mulig subid
            rst = New ADODB.Recordset
            ' Looks up existing OCR values whose first 11 characters equal the new prefix. The
            ' 12th character of each, when present, goes into a comma-separated list of sub ids
            ' already in use.
            rst.Open("SELECT OCR FROM Faktura WHERE LEFT(OCR, 11) = '" & Replace(strRefNo, "'", "''") & "'", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not rst.EOF
                If Len(Trim(rst.Fields("OCR").Value)) >= 12 Then
                    If strSubRef = "" Then
                        strSubRef = Mid(Trim(rst.Fields("OCR").Value), 12, 1)
                    Else
                        strSubRef = strSubRef & ", " & Mid(Trim(rst.Fields("OCR").Value), 12, 1)
                    End If
                End If
                rst.MoveNext()
            Loop
            rst.Close()
            rst = Nothing

            'ny subid
            If Len(strSubRef) > 0 Then  'finn ny subid
                ' Tries sub ids 0 to 9 in order and takes the first one absent from the list; with
                ' '0, 1' in use, 2 is appended. If all ten are taken, it falls back to 0.
                Do Until SubCheck = True Or ReferenceNo = 10
                    If InStr(1, strSubRef, CStr(ReferenceNo), CompareMethod.Text) = 0 Then
                        SubCheck = True
                        strRefNo = strRefNo & CStr(ReferenceNo)
                    End If
                    ReferenceNo += 1
                Loop
                If Not SubCheck Then strRefNo = strRefNo & "0"
            Else    'ingen eksisterende kids i reskontro
                strRefNo = strRefNo & "0"
            End If

            Length = Len((strRefNo))
            ' Weights alternate 2, 1 starting at the rightmost digit, as in Make_KID.
            Vekt = 2
            For i = Length To 1 Step -1
                ReferenceNo = Val(Mid((strRefNo), i, 1))
                ReferenceNo = ReferenceNo * Vekt
                If Len(CStr(ReferenceNo)) = 2 Then
                    ReferenceNo = Val(Mid(CStr(ReferenceNo), 1, 1)) + Val(Mid(CStr(ReferenceNo), 2, 1))
                End If
                Select Case Vekt
                    Case 1
                        Vekt = 2
                    Case 2
                        Vekt = 1
                End Select
                Addition = Addition + Val(ReferenceNo)
            Next i

            'Modulus ten to arrive at the Ref number control digit
            ReferenceNo = CStr((10 - (Addition Mod 10)) Mod 10)
            ' The check digit is (10 - sum mod 10) mod 10, so a sum of 16 gives 4 and a sum of 20
            ' gives 0 rather than 10.
            strRefNo = strRefNo & CStr(ReferenceNo)

        End If

        MakeNOCR = strRefNo

    End Function
    ''' <summary>
    ''' Returns only the mod-10 check digit for an amount, not the amount itself. The amount is
    ''' first turned into whole hundredths by cutting or zero-filling the text after a ',' or '.' to
    ''' two digits, so '123,5' becomes '12350'.
    ''' </summary>
    Function MakeNCheckOCR(ByRef strAmount As String) As String
        Dim i, s, p, Sum1, Vekt, Kontroll As Short
        Dim Result As String = ""

        p = InStr(1, strAmount, ",", CompareMethod.Text)
        If p > 0 Then
            Result = Left(strAmount, p - 1) & Left(Mid(strAmount, p + 1, 2) & "00", 2)
        Else
            Result = strAmount
        End If

        p = InStr(1, Result, ".", CompareMethod.Text)
        If p > 0 Then
            Result = Left(Result, p - 1) & Left(Mid(Result, p + 1, 2) & "00", 2)
        Else
            Result = Result
        End If


        ' Any remaining separators and spaces are dropped so only digits enter the checksum.
        Result = Replace(Result, ",", "")
        Result = Replace(Result, ".", "")
        Result = Replace(Result, " ", "")

        s = Len((Result))
        Vekt = 2
        ' Same 2, 1 weighting from the right; for 12350 the terms are 0, 5, 3*2=6, 2, 1*2=2, which
        ' sum to 15 and give check digit 5.
        For i = s To 1 Step -1
            Kontroll = Val(Mid((Result), CInt(i), 1))
            Kontroll = CShort(Kontroll * Vekt)
            If Len(CStr(Kontroll)) = 2 Then Kontroll = CShort(Val(Mid(CStr(Kontroll), 1, 1)) + Val(Mid(CStr(Kontroll), 2, 1)))
            Select Case Vekt
                Case 1
                    Vekt = 2
                Case 2
                    Vekt = 1
            End Select
            Sum1 = CShort(Sum1 + Val(CStr(Kontroll)))
        Next i

        'Modulus ten to arrive at the Ref number control digit
        Kontroll = CShort(CStr((10 - (Sum1 Mod 10)) Mod 10))
        MakeNCheckOCR = CStr(Kontroll)
    End Function

    ''' <summary>
    ''' Looks up the contact by ID and returns the discount for the amount Hon. When RabSamle is
    ''' non-zero, bands 1 to 5 (Rabmin to Rabmax, inclusive) are tested in order. The first band
    ''' containing Hon supplies its Rabatt value, so an earlier band wins where bands overlap. No
    ''' matching band, a RabSamle of zero or no contact row all yield 0.
    ''' </summary>
    Function FinnKundeRabatt(ByVal ID As Long, ByVal Hon As Double) As Single
        Dim rst As ADODB.Recordset

        rst = New ADODB.Recordset
        rst.Open("Select * From Kontakt Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not rst.EOF Then
            If rst.Fields("RabSamle").Value <> 0 Then
                If Hon >= rst.Fields("Rabmin1").Value And Hon <= rst.Fields("Rabmax1").Value Then
                    FinnKundeRabatt = rst.Fields("Rabatt1").Value
                    ' The recordset is closed before each early exit.
                    rst.Close()
                    Exit Function
                ElseIf Hon >= rst.Fields("Rabmin2").Value And Hon <= rst.Fields("Rabmax2").Value Then
                    FinnKundeRabatt = rst.Fields("Rabatt2").Value
                    rst.Close()
                    Exit Function
                ElseIf Hon >= rst.Fields("Rabmin3").Value And Hon <= rst.Fields("Rabmax3").Value Then
                    FinnKundeRabatt = rst.Fields("Rabatt3").Value
                    rst.Close()
                    Exit Function
                ElseIf Hon >= rst.Fields("Rabmin4").Value And Hon <= rst.Fields("Rabmax4").Value Then
                    FinnKundeRabatt = rst.Fields("Rabatt4").Value
                    rst.Close()
                    Exit Function
                ElseIf Hon >= rst.Fields("Rabmin5").Value And Hon <= rst.Fields("Rabmax5").Value Then
                    FinnKundeRabatt = rst.Fields("Rabatt5").Value
                    rst.Close()
                    Exit Function
                End If
                rst.Close()
            Else
                FinnKundeRabatt = 0.0
                rst.Close()
            End If
        Else
            FinnKundeRabatt = 0.0
            rst.Close()
        End If
    End Function

End Module
