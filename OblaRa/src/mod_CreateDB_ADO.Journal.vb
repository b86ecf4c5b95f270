' Defines the "Journal" table in a Jet database through ADOX by building a table object in memory,
' giving it typed columns and indexes, and only then adding it to the catalog passed in. Most
' columns are nullable integer reference columns with a default of "0". The rest are a date, short
' and long text fields, Boolean flags, single-precision numbers and currency amounts. Indexes are
' created after every column exists because each index refers to its column by name. Errors are
' suppressed for the whole routine, so a step that fails is skipped without notice and the caller
' gets no error back.
Partial Module mod_CreateDB_ADO

    ''' <summary>
    ''' Cat must already be attached to the target database, because the table is written through
    ''' Cat.Tables.Append at the end and nothing is returned to show whether that worked.
    ''' </summary>
    Public Sub CreateTable_Journal(ByVal Cat As ADOX.Catalog)
        ' From here on, every failing statement is skipped and the next one runs. If
        ' Cat.Tables.Append fails, for example because a table with this name already exists, the
        ' routine still ends normally.
        On Error Resume Next
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index
        ' The table exists only in memory until it is appended to Cat.Tables at the end, so each
        ' column and index change before that point touches no database.
        Dim tblNew As New ADOX.Table
        tblNew.Name = "Journal"
        ' The table and each column get their ParentCatalog before their Properties are used,
        ' because ADOX fills the provider-specific Properties collection (AutoIncrement, Nullable,
        ' Jet OLEDB settings) only once the object is linked to a catalog.
        tblNew.ParentCatalog = Cat

        ' ID is the only auto-increment column, so Jet assigns its value on each insert and
        ' callers leave it unset. The PrimaryKey index further down makes it unique.
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("AutoIncrement").Value = True
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        ' For adInteger, DefinedSize is the byte width, so 4 bytes gives a 32-bit signed range of
        ' -2147483648 to 2147483647.
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        ' Setting Col to Nothing drops only the local reference. The column object stays in
        ' tblNew.Columns, and the variable is then free for the next New column.
        Col = Nothing

        ' LinkID begins a run of integer columns built the same way, each nullable with a default
        ' of "0". Rows inserted without these fields therefore get 0 rather than Null.
        Col = New ADOX.Column
        Col.Name = "LinkID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        ' The Default property holds the default as text, so the string "0" becomes the numeric 0
        ' when a row is inserted.
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "KID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "WID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "OrdreID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "FaktID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "KvittID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "SID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "TSkjemaID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "JobbNr"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Kode"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Dato"
        Col.ParentCatalog = Cat
        ' adDate is stored in 8 bytes, which matches the DefinedSize set below.
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 8
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Status"
        Col.ParentCatalog = Cat
        ' For adVarWChar, DefinedSize counts characters, not bytes, so Status accepts at most 2
        ' characters. A 3-character value is rejected on write.
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        ' Allowing zero length lets an empty string be stored as a value of its own, separate from
        ' Null. Without this setting Jet refuses "" in this column.
        Col.Properties.Item("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 2
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "VareGruppeID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "VareNr"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        Col.Properties.Item("Jet OLEDB:Allow Zero Length").Value = True
        ' VareNr and Batch (below) each hold at most 20 characters.
        Col.DefinedSize = 20
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Batch"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        Col.Properties.Item("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 20
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tekst"
        Col.ParentCatalog = Cat
        ' adLongVarWChar is a long-text (memo) column, so no DefinedSize is set and the length is
        ' not capped the way the 20-character columns are.
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        Col.Properties.Item("Jet OLEDB:Allow Zero Length").Value = True
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tekst2"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties.Item("Default").Value = ""
        Col.Properties.Item("Nullable").Value = True
        Col.Properties.Item("Jet OLEDB:Allow Zero Length").Value = True
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Faktureres"
        Col.ParentCatalog = Cat
        ' The Boolean columns Faktureres, Fakturert, Slettet, Mva and Godkjent set no Nullable
        ' property, unlike the numeric and text columns. Their null handling is left to the
        ' provider's default.
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties.Item("Default").Value = ""
        ' A DefinedSize of 1 matches the single byte that Jet uses for a yes/no field.
        Col.DefinedSize = 1
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Fakturert"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties.Item("Default").Value = ""
        Col.DefinedSize = 1
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Slettet"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties.Item("Default").Value = ""
        Col.DefinedSize = 1
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Ant"
        Col.ParentCatalog = Cat
        ' adSingle is a 4-byte floating-point type, so Ant, MvaSats and Rabatt hold approximate
        ' values. For example, 0.1 is stored as the nearest binary fraction, not exactly.
        Col.Type = ADOX.DataTypeEnum.adSingle
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Pris"
        Col.ParentCatalog = Cat
        ' adCurrency is an 8-byte fixed-point value with four decimal places, so amounts such as
        ' 12.3456 in Pris, Hon, MvaBel and PrisMatr are stored exactly. A fifth decimal place is
        ' rounded away.
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 8
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Hon"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 8
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Mva"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties.Item("Default").Value = ""
        Col.DefinedSize = 1
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "MvaSats"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adSingle
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "MvaBel"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 8
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "PrisMatr"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 8
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Rabatt"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adSingle
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "ArbStatus"
        Col.ParentCatalog = Cat
        ' adSmallInt is 2 bytes, so ArbStatus ranges from -32768 to 32767.
        Col.Type = ADOX.DataTypeEnum.adSmallInt
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 2
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Godkjent"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties.Item("Default").Value = ""
        Col.DefinedSize = 1
        tblNew.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "VareID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties.Item("Default").Value = "0"
        Col.Properties.Item("Nullable").Value = True
        Col.DefinedSize = 4
        tblNew.Columns.Append(Col)
        Col = Nothing

        ' Indexes are appended only after all columns are in tblNew.Columns, because
        ' Ind.Columns.Append names an existing column. Each index here covers one column and is
        ' named after that column.
        Ind = New ADOX.Index
        Ind.Name = "FaktID"
        ' Non-unique indexes speed up lookups and joins on FaktID and the other reference columns
        ' while still allowing many journal rows with the same value, including the default 0.
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("FaktID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "JobbNr"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("JobbNr")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "KID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("KID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "Kode"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("Kode")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "KvittID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("KvittID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "LinkID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("LinkID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "OrdreID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("OrdreID")
        tblNew.Indexes.Append(Ind)

        ' This is the only unique index. It makes ID the primary key, so two rows can never share
        ' an ID and ID cannot be Null in stored rows, even though the column was defined as
        ' nullable.
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "SID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("SID")
        tblNew.Indexes.Append(Ind)

        ' Status is indexed even though it is a text column, so filtering on its short codes uses
        ' the index and does not scan the table.
        Ind = New ADOX.Index
        Ind.Name = "Status"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("Status")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "TSkjemaID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("TSkjemaID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "VareGruppeID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("VareGruppeID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "VareID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("VareID")
        tblNew.Indexes.Append(Ind)

        Ind = New ADOX.Index
        Ind.Name = "WID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("WID")
        tblNew.Indexes.Append(Ind)

        ' The table and all of its columns and indexes are written to the database only here.
        ' Under On Error Resume Next, a failure at this point leaves the database without the
        ' Journal table and the caller is not told.
        Cat.Tables.Append(tblNew)

    End Sub

End Module
