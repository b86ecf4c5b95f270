''' <summary>
''' Scrambles a string by XORing each character with a repeating key character. Callers set Text and
''' Key, call Encypt, then read EncryptedText; Encypt returns 1 on success, 0 when Text is empty,
''' and raises an error when Key is empty.
''' </summary>
Friend Class cls_Crypto
    ' local copy
    Private mvarText As String
    Private mvarKey As String
    Private mvarEncryptedText As String
    Public Function Encypt() As Short



        Dim i As Object
        Dim strKeyChar As New Compatibility.VB6.FixedLengthString(1)
        Dim strTextChar As New Compatibility.VB6.FixedLengthString(1)
        Dim intCharTemp As Short

        If Len(mvarText) = 0 Then
            Encypt = 0 'Ingen tekst å kryptere.
            Exit Function
        End If

        If Len(mvarKey) = 0 Then
            Err.Raise((vbObjectError + 101), "Crypto.Encrypt", "Krypteringsnøkkel er ikke satt.")
            Encypt = 0
            Exit Function
        End If
        ' Cleared first because the loop appends to it; otherwise a second call would add to the
        ' previous result.
        mvarEncryptedText = ""


        For i = 1 To Len(mvarText)
            strTextChar.Value = Mid(mvarText, i, 1)
            ' Key position is i Mod key length plus one, so with a 3-character key, text
            ' characters 1, 2, 3, 4 use key characters 2, 3, 1, 2; the one-character holder keeps
            ' only the first character Mid returns.
            strKeyChar.Value = Mid(mvarKey, i Mod Len(mvarKey) + 1)
            intCharTemp = Asc(strTextChar.Value) Xor Asc(strKeyChar.Value)
            mvarEncryptedText = mvarEncryptedText & Chr(intCharTemp)
        Next i

        Encypt = 1
    End Function
    Public ReadOnly Property EncryptedText() As String
        Get
            EncryptedText = mvarEncryptedText
        End Get
    End Property
    Public Property Key() As String
        Get
            Key = mvarKey
        End Get
        Set(ByVal Value As String)
            mvarKey = Value
        End Set
    End Property
    Public Property Text() As String
        Get
            Text = mvarText
        End Get
        Set(ByVal Value As String)
            mvarText = Value
        End Set
    End Property
End Class
