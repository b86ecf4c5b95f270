' Builds the schema of a Jet table named JournalMatr through ADOX and registers it in the catalog
' the caller passes in. The procedure creates a table object and appends twenty-three column
' definitions in turn. It then appends eight single-column indexes that name those columns. Only
' at the end does it append the table to the catalog, which is the step that creates it in the
' database, so the catalog must already be connected to one.
Imports ADOX

Partial Module mod_CreateDB_ADO

Public Sub CreateTable_JournalMatr(ByVal Cat As ADOX.Catalog)
    ' Every failing statement below is skipped silently. A property the provider rejects leaves
    ' that column at its default, and a failed final append leaves no table without telling the
    ' caller.
    On Error Resume Next
    Dim tbl As ADOX.Table
    Dim col As ADOX.Column
    Dim idx As ADOX.Index

    tbl = New ADOX.Table
    tbl.Name = "JournalMatr"
    ' The parent catalog is set before any column is built, so the table is tied to the catalog's
    ' provider.
    tbl.ParentCatalog = Cat

    col = New ADOX.Column
    col.Name = "ID"
    ' ParentCatalog must be set before Properties is used, because provider-specific properties
    ' such as AutoIncrement and the Jet OLEDB ones are reachable only once the column is tied to a
    ' provider. In the other order those assignments raise errors, and the handler above discards
    ' them.
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    ' ID is the autonumber column, and it is the one column the primary-key index below is built
    ' on.
    col.Properties("AutoIncrement").Value = True
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    ' The variable is cleared and a fresh Column object is created for each field, so no setting
    ' carries over from one column to the next.
    col = Nothing

    col = New ADOX.Column
    col.Name = "LinkID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    ' Integer columns default to zero, so inserts that omit them store 0 rather than null.
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "KID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing


    col = New ADOX.Column
    col.Name = "WID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "TSkjemaID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "VareID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "VareGruppeID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Dato"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adDate
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.DefinedSize = 8
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "VareNr"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adVarWChar
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    ' Allow Zero Length lets a text column hold an empty string as a value distinct from null; it
    ' is set on every text and memo column here.
    col.Properties("Jet OLEDB:Allow Zero Length").Value = True
    ' VareNr holds at most 20 characters, and the database refuses longer values on insert.
    col.DefinedSize = 20
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Batch"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adVarWChar
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.Properties("Jet OLEDB:Allow Zero Length").Value = True
    col.DefinedSize = 20
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "BatchID"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adInteger
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Tekst"
    col.ParentCatalog = Cat
    ' adLongVarWChar with no DefinedSize gives a memo field for free text with no fixed length.
    col.Type = ADODB.DataTypeEnum.adLongVarWChar
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.Properties("Jet OLEDB:Allow Zero Length").Value = True
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Tekst2"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adLongVarWChar
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.Properties("Jet OLEDB:Allow Zero Length").Value = True
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Ant"
    col.ParentCatalog = Cat
    ' Ant, MvaSats and Rabatt are four-byte singles with about 7 significant digits, so 1234.5678
    ' is kept as roughly 1234.568. Pris, Hon, MvaBel and PrisMatr use eight-byte doubles with
    ' about 15 digits.
    col.Type = ADODB.DataTypeEnum.adSingle
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Pris"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adDouble
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 8
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Hon"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adDouble
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 8
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Mva"
    col.ParentCatalog = Cat
    ' Mva and Slettet are Yes/No flags, and they are the only columns whose Nullable property is
    ' left unset.
    col.Type = ADODB.DataTypeEnum.adBoolean
    col.Properties("Default").Value = ""
    col.DefinedSize = 1
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "MvaSats"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adSingle
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "MvaBel"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adDouble
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 8
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "PrisMatr"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adDouble
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 8
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Rabatt"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adSingle
    col.Properties("Default").Value = "0"
    col.Properties("Nullable").Value = True
    col.DefinedSize = 4
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Farge"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adVarWChar
    col.Properties("Default").Value = ""
    col.Properties("Nullable").Value = True
    col.Properties("Jet OLEDB:Allow Zero Length").Value = True
    ' Farge is limited to five characters and uses Jet's Unicode compression, which stores
    ' characters that fit in one byte using one byte each.
    col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
    col.DefinedSize = 5
    tbl.Columns.Append(col)
    col = Nothing

    col = New ADOX.Column
    col.Name = "Slettet"
    col.ParentCatalog = Cat
    col.Type = ADODB.DataTypeEnum.adBoolean
    col.Properties("Default").Value = ""
    col.DefinedSize = 1
    tbl.Columns.Append(col)
    col = Nothing

    ' An index names its column as a string, so each index must come after that column has been
    ' appended above. A misspelled name would make the index append fail, and the error handler
    ' would hide it.
    idx = New ADOX.Index
    idx.Name = "BatchID"
    ' Non-unique indexes let many rows share the same BatchID, KID, LinkID, TSkjemaID,
    ' VareGruppeID, VareID or WID value while still speeding lookups on those columns.
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("BatchID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "KID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("KID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "LinkID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("LinkID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "PrimaryKey"
    idx.Unique = True
    ' PrimaryKey and Unique are both true on ID, so duplicate IDs are rejected and ID becomes the
    ' table's key.
    idx.PrimaryKey = True
    idx.Columns.Append("ID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "TSkjemaID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("TSkjemaID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "VareGruppeID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("VareGruppeID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "VareID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("VareID")
    tbl.Indexes.Append(idx)

    idx = New ADOX.Index
    idx.Name = "WID"
    idx.Unique = False
    idx.PrimaryKey = False
    idx.Columns.Append("WID")
    tbl.Indexes.Append(idx)

    ' Only this append writes the table to the database; until here the table, columns and indexes
    ' exist only as objects in memory. If a table of this name already exists, the append fails
    ' and the error is discarded.
    Cat.Tables.Append(tbl)

End Sub

End Module
