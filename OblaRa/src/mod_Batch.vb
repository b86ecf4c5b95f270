' Reads VareMatrBatch rows with Status 2 for a given MatrTypeID through the shared LabCon
' connection, returning the BatchTekst or ID of the first row. Both functions run the same query
' and read only one row. They fall back to an empty string or 0 when no row exists, the field is
' null, or anything throws. Finally closes the recordset if it is still open.
Imports ADODB

Module mod_Batch

    Public Function GetOpenBatch(ByVal MatrID As Long) As String
        Dim sRes As String = ""
        Dim repRes As New ADODB.Recordset
        Try

            Dim sSQL As String
            ' Ordering by AapnetDato makes the row read below the one with the earliest
            ' AapnetDato.
            sSQL = "Select * From VareMatrBatch Where MatrTypeID =" & MatrID & " And Status=2 Order by AapnetDato"

            Call repRes.Open(sSQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            With repRes
                If Not .EOF Then
                    If Not IsDBNull(repRes.Fields("BatchTekst").Value) Then
                        sRes = BStr(repRes.Fields("BatchTekst").Value)
                    Else
                        sRes = ""
                    End If
                    ' Finally checks the state first, so closing here does not cause a second
                    ' close.
                    .Close()
                Else
                    sRes = ""
                End If
            End With
        Catch ex As Exception
            sRes = ""
        Finally
            If repRes.State = ObjectStateEnum.adStateOpen Then repRes.Close()
        End Try

        GetOpenBatch = sRes

    End Function

    Public Function GetOpenBatchID(ByVal MatrID As Long) As Long
        ' The ID is held as a string and converted to Long on return, so an ID of 17 travels as
        ' "17" and returns 17, and each fallback of 0 returns 0.
        Dim sRes As String = ""
        Dim repRes As New ADODB.Recordset
        Try

            Dim sSQL As String
            sSQL = "Select * From VareMatrBatch Where MatrTypeID =" & MatrID & " And Status=2 Order by AapnetDato"

            Call repRes.Open(sSQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            With repRes
                If Not .EOF Then
                    If Not IsDBNull(repRes.Fields("ID").Value) Then
                        sRes = BStr(repRes.Fields("ID").Value)
                    Else
                        sRes = 0
                    End If
                    .Close()
                Else
                    sRes = 0
                End If
            End With
        Catch ex As Exception
            sRes = 0
        Finally
            If repRes.State = ObjectStateEnum.adStateOpen Then repRes.Close()
        End Try

        GetOpenBatchID = sRes

    End Function

End Module
