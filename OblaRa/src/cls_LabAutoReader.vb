''' <summary>
''' Wraps one LabAutoReader.clsUOAutoReader and forwards OpenReports and AutoRead with fixed
''' arguments 0, 2, "DD.MM.YYYY" and LabCon. Errors show a message naming the method instead of
''' propagating.
''' </summary>
Public Class cls_LabAutoReader
    Private AutoReader As New LabAutoReader.clsUOAutoReader
    Public Sub OpenReports()
        On Error GoTo EndOpenReports
        AutoReader.OpenReports(0, 2, "DD.MM.YYYY", LabCon)
        Exit Sub

EndOpenReports:
        MsgBox(Err.Number & " " & Err.Description & " AutoReader: OpenReports")
    End Sub
    Public Sub ReadFile()
        On Error GoTo EndReadFile
        AutoReader.AutoRead(0, 2, "DD.MM.YYYY", LabCon)
        Exit Sub

EndReadFile:
        MsgBox(Err.Number & " " & Err.Description & " AutoReader: ReadFile")
    End Sub
End Class
