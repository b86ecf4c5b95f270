' Stand-in for System.Data.OleDb.OleDbDataAdapter (Mono's OleDb is not implemented): only
' Fill(DataSet, ADODB recordset, table), which copies the recordset's rows from the current one on
' into the DataSet's table, its columns typed as the fields are. Linked into OblaRa.vbproj, where it
' is bound before the framework's type of the same name.
Namespace Global.System.Data.OleDb
    Public Class OleDbDataAdapter
        Public Function Fill(dataSet As DataSet, ADODBRecordSet As Object, srcTable As String) As Integer
            Dim rs As ADODB.Recordset = ADODBRecordSet, t = dataSet.Tables(srcTable), names As New List(Of String), n = 0
            If t Is Nothing Then t = dataSet.Tables.Add(srcTable)
            For i = 0 To rs.Fields.Count - 1
                Dim f = rs.Fields(i), name = f.Name, k = 0
                While names.Contains(name, StringComparer.OrdinalIgnoreCase)
                    k += 1 : name = f.Name & k
                End While
                names.Add(name)
                If Not t.Columns.Contains(name) Then t.Columns.Add(name, NetType(f.Type))
            Next
            Do Until rs.EOF
                Dim r = t.NewRow()
                For i = 0 To names.Count - 1
                    r(names(i)) = rs.Fields(i).Value
                Next
                t.Rows.Add(r)
                n += 1
                rs.MoveNext()
            Loop
            Return n
        End Function

        Private Shared Function NetType(t As ADODB.DataTypeEnum) As Type
            Select Case t
                Case ADODB.DataTypeEnum.adInteger : Return GetType(Integer)
                Case ADODB.DataTypeEnum.adSmallInt : Return GetType(Short)
                Case ADODB.DataTypeEnum.adUnsignedTinyInt : Return GetType(Byte)
                Case ADODB.DataTypeEnum.adBigInt : Return GetType(Long)
                Case ADODB.DataTypeEnum.adBoolean : Return GetType(Boolean)
                Case ADODB.DataTypeEnum.adCurrency : Return GetType(Decimal)
                Case ADODB.DataTypeEnum.adDouble : Return GetType(Double)
                Case ADODB.DataTypeEnum.adSingle : Return GetType(Single)
                Case ADODB.DataTypeEnum.adDate : Return GetType(Date)
                Case ADODB.DataTypeEnum.adLongVarBinary : Return GetType(Byte())
                Case Else : Return GetType(String)
            End Select
        End Function
    End Class
End Namespace
