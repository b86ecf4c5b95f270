' Stand-in for ADOX (Microsoft ADO Ext. for DDL and Security, a COM library not to be had here): what
' mod_CreateDB_ADO*.vb calls. Catalog.Create makes the database file (SQLite, as the ADODB stand-in
' keeps every database); Tables.Append turns a Table with its Columns and Indexes into CREATE TABLE/INDEX.
Imports System.Runtime.InteropServices

Namespace ADOX
    Public Enum DataTypeEnum
        adSmallInt = 2
        adInteger = 3
        adSingle = 4
        adDouble = 5
        adCurrency = 6
        adDate = 7
        adBoolean = 11
        adVarWChar = 202
        adLongVarWChar = 203
        adLongVarBinary = 205
    End Enum

    Public Class Catalog
        Friend Cn As ADODB.Connection
        Public ReadOnly Property Tables As Tables

        ''' <summary>
        ''' Read-only here and set only by Create, whereas ADOX lets a Connection or connection
        ''' string be assigned to it to open an existing catalog.
        ''' </summary>
        Public ReadOnly Property ActiveConnection As ADODB.Connection
            Get
                Return Cn
            End Get
        End Property

        Public Sub New()
            Tables = New Tables(Me)
        End Sub

        ''' <summary>Creates the empty database the connection string names (an error if it exists) and connects to it.</summary>
        Public Function Create(ConnectString As String) As Object
            Dim c As New ADODB.Connection With {.ConnectionString = ConnectString}
            Dim f = c.Target()
            If IO.File.Exists(f) Then Throw New COMException("Database already exists.", &H80040E17)
            Mono.Data.Sqlite.SqliteConnection.CreateFile(f)
            c.Open()
            Cn = c
            Return c
        End Function
    End Class

    Public Class CatalogClass
        Inherits Catalog
    End Class

    Public Class Tables
        Private ReadOnly Cat As Catalog
        Friend Sub New(cat As Catalog)
            Me.Cat = cat
        End Sub

        Private Shared Function Q(name As String) As String
            Return """" & name & """"
        End Function

        Private Shared Function SqlType(c As Column) As String
            Select Case c.Type
                Case DataTypeEnum.adInteger : Return "int"
                Case DataTypeEnum.adSmallInt : Return "smallint"
                Case DataTypeEnum.adBoolean : Return "bit"
                Case DataTypeEnum.adDate : Return "datetime"
                Case DataTypeEnum.adDouble : Return "float"
                Case DataTypeEnum.adSingle : Return "real"
                Case DataTypeEnum.adCurrency : Return "money"
                Case DataTypeEnum.adLongVarBinary : Return "image"
                Case DataTypeEnum.adLongVarWChar : Return "ntext COLLATE NOCASE"
                Case Else : Return "nvarchar(" & If(c.DefinedSize > 0, c.DefinedSize, 255) & ") COLLATE NOCASE"
            End Select
        End Function

        ''' <summary>An AutoIncrement column becomes the INTEGER PRIMARY KEY; the other indexes are
        ''' named Table_Index, since SQLite's index names are per database.</summary>
        Public Sub Append(Item As Object)
            Dim t As Table = Item, defs As New List(Of String), auto As String = Nothing
            For Each c In t.Columns.List
                Dim dv = c.Properties("Default").Value & ""
                If True.Equals(c.Properties("AutoIncrement").Value) AndAlso auto Is Nothing Then
                    auto = c.Name
                    defs.Add(Q(c.Name) & " INTEGER PRIMARY KEY AUTOINCREMENT")
                Else
                    defs.Add(Q(c.Name) & " " & SqlType(c) & If(dv = "", "", " DEFAULT " & If(IsNumeric(dv), dv, "'" & dv.Replace("'", "''") & "'")))
                End If
            Next
            Dim later As New List(Of String)
            For Each ix In t.Indexes.List
                Dim cols = String.Join(",", ix.Columns.List.Select(Function(c) Q(c.Name)))
                If ix.PrimaryKey AndAlso auto Is Nothing Then
                    defs.Add("PRIMARY KEY(" & cols & ")")
                ElseIf Not (ix.PrimaryKey AndAlso cols = Q(auto)) Then
                    later.Add("CREATE " & If(ix.Unique OrElse ix.PrimaryKey, "UNIQUE ", "") & "INDEX " & Q(t.Name & "_" & ix.Name) & " ON " & Q(t.Name) & "(" & cols & ")")
                End If
            Next
            Cat.Cn.Execute("CREATE TABLE " & Q(t.Name) & "(" & String.Join(", ", defs) & ")")
            For Each s In later
                Cat.Cn.Execute(s)
            Next
        End Sub
    End Class

    Public Class Table
        Public Property Name As String
        Public Property ParentCatalog As Catalog
        Public ReadOnly Property Columns As New Columns
        Public ReadOnly Property Indexes As New Indexes
    End Class

    Public Class TableClass
        Inherits Table
    End Class

    Public Class Column
        Public Property Name As String
        Public Property Type As DataTypeEnum = DataTypeEnum.adVarWChar
        Public Property DefinedSize As Integer
        Public Property ParentCatalog As Catalog
        ''' <summary>
        ''' Any property name is added on first use here, whether or not ParentCatalog is set, while
        ''' ADOX reaches a provider property such as AutoIncrement on a new column only after its
        ''' ParentCatalog is set.
        ''' </summary>
        Public ReadOnly Property Properties As New ADODB.Properties
    End Class

    Public Class Columns
        Friend ReadOnly List As New List(Of Column)
        ''' <summary>A Column, or a column name with its type and size.</summary>
        Public Sub Append(Item As Object, Optional Type As DataTypeEnum = DataTypeEnum.adVarWChar, Optional DefinedSize As Integer = 0)
            List.Add(If(TryCast(Item, Column), New Column With {.Name = Item, .Type = Type, .DefinedSize = DefinedSize}))
        End Sub
    End Class

    Public Class Index
        Public Property Name As String
        Public Property Unique As Boolean
        Public Property PrimaryKey As Boolean
        Public ReadOnly Property Columns As New Columns
    End Class

    Public Class Indexes
        Friend ReadOnly List As New List(Of Index)
        ''' <summary>
        ''' The Columns argument is ignored here and Item must be an Index object, whereas ADOX also
        ''' accepts an index name with the names of the columns to index passed in Columns.
        ''' </summary>
        Public Sub Append(Item As Object, Optional Columns As Object = Nothing)
            List.Add(Item)
        End Sub
    End Class
End Namespace
