' Builds a patient label from a TSkjema ID in two lookups: the TSkjema row gives PasientID, then
' that Pasient row gives Ref and Navn. The two are joined with a space. If either row is missing,
' the result is an empty string.
Option Strict Off
Option Explicit On
Public Class cls_Pasient
    Public Function FinnPasNavnFromTSkjema(ByVal TSkjemaID As Long) As String
        Dim sReturn As String = ""
        Dim rs As ADODB.Recordset
        Dim lngPasientID As Long = 0
        rs = New ADODB.Recordset
        rs.Open("Select ID, PasientID From TSkjema Where ID=" & TSkjemaID, mod_Main.LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not rs.EOF Then
            ' PasientID is converted through BNum before it is used in the second query.
            lngPasientID = BNum(rs.Fields("PasientID").Value)
            rs.Close()
            rs = New ADODB.Recordset
            rs.Open("Select * From Pasient Where ID=" & lngPasientID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                ' The space is added only after a nonempty Ref, so Ref "12" with Navn "X" gives
                ' "12 X", and Ref alone gives "12 ".
                If BStr(rs.Fields("Ref").Value) <> "" Then
                    sReturn = sReturn & BStr(rs.Fields("Ref").Value) & " "
                End If
                If BStr(rs.Fields("Navn").Value) <> "" Then
                    sReturn = sReturn & BStr(rs.Fields("Navn").Value)
                End If
            Else
                sReturn = ""
            End If

        Else
            sReturn = ""
        End If
        ' This closes whichever recordset is open last: the Pasient one if the TSkjema row was
        ' found, otherwise the TSkjema one.
        rs.Close()
        Return sReturn
    End Function
End Class
