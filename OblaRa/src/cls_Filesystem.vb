''' <summary>
''' Creates a uniquely named, empty temporary file and returns its full path.
''' </summary>
Public Class cls_Filesystem
	Public Function FileGetTempName() As String
		Return System.IO.Path.GetTempFileName
	End Function
End Class
