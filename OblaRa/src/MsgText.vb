''' <summary>
''' The program's message texts by number.
''' </summary>
Module MsgText
    Function msgText(ByVal Nr As Integer) As String
        Select Case Nr
            Case 520 : Return "Velg en faktura i listen først."
        End Select
        Return "Melding " & Nr
    End Function
End Module
