' Creates four Jet tables through ADOX: Faktura, FargeSkala, Fylke and Ini. Each public sub takes
' a Catalog from the caller, which must already be connected to the target database. It builds a
' Table object in memory, adds Column objects one by one, then adds Index objects that refer to
' those columns by name. Only the final Cat.Tables.Append writes the definition to the database.
' The subs share no state and do not call each other, so they can run in any order, and each one
' swallows its own errors.
Option Strict Off
Option Explicit On

Imports ADOX   ' ADO Module for tabeller

Partial Module mod_CreateDB_ADO

    ''' <summary>
    ''' Builds the Faktura table with 27 columns and 7 indexes, then creates it in the database
    ''' behind Cat. Several column names are reused as index keys further down, so renaming a column
    ''' here means renaming it in the matching Index block as well.
    ''' </summary>
    Public Sub CreateTable_Faktura(ByVal Cat As ADOX.Catalog)

        ' Any failing statement is skipped and execution goes on with the next one. If the
        ' provider rejects one property, the column keeps its previous setting. If a table named
        ' Faktura already exists, the final append fails and the sub returns without any sign of
        ' it.
        On Error Resume Next

        ' Col and Idx are reused for every column and index. Each block starts with New, so no
        ' setting carries over from the previous object.
        Dim Col As ADOX.Column
        Dim Idx As ADOX.Index

        Dim Tbl As ADOX.Table   ' initierer tabell-variabel
        Tbl = New ADOX.Table

        ' Navn på tabell
        Tbl.Name = "Faktura"
        ' The table is linked to the catalog before any columns are added, so the
        ' provider-specific column properties set below are tied to the same database.
        Tbl.ParentCatalog = Cat


        ' Tabell-felter

        Col = New ADOX.Column
        ' ID gets AutoIncrement, so Jet fills it with a counter on insert. The ParentCatalog
        ' assignment must come before the Properties lookups in each block. Without a parent
        ' catalog, an ADOX column has no provider properties, so those lines would fail and be
        ' silently skipped.
        With Col
            .Name = "ID"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            .Properties("AutoIncrement").Value = True
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            ' For fixed-size types, DefinedSize matches the storage width: 4 bytes for adInteger,
            ' 2 for adSmallInt, 8 for adDate and adCurrency, 1 for adBoolean.
            .DefinedSize = 4
        End With

        ' Once appended, the column is held by Tbl.Columns. Clearing Col afterwards only drops the
        ' local reference and does not remove the column.
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "KID"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            ' Defaults are given as text expressions. The "0" here makes new rows start with KID =
            ' 0 when no value is supplied.
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "WID"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Navn"
            .ParentCatalog = Cat
            ' adVarWChar with DefinedSize 50 stores up to 50 Unicode characters. Allow Zero Length
            ' lets an empty string be stored as a value distinct from Null.
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Adr1"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Adr2"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Post"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            ' Post is limited to 4 characters, unlike the 50-character address fields around it. A
            ' 5-character value would be rejected on insert.
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Sted"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            ' Nr and Nr2 are plain integers with default 0. Each has its own non-unique index
            ' below (No and FaktNo2), so duplicate values are allowed.
            .Name = "Nr"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Nr2"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Dato"
            .ParentCatalog = Cat
            ' The date columns are adDate (8 bytes) with an empty default, so a new row leaves
            ' them Null unless a value is given.
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Forfall"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Hon"
            .ParentCatalog = Cat
            ' Hon and RestBel use adCurrency, a fixed-point 8-byte type, so amounts keep four
            ' decimal places without floating-point rounding.
            .Type = ADOX.DataTypeEnum.adCurrency
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "RestBel"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adCurrency
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Status"
            .ParentCatalog = Cat
            ' Status is a plain integer defaulting to 0. Its allowed values are not restricted by
            ' the table definition.
            .Type = ADOX.DataTypeEnum.adInteger
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Betalt"
            .ParentCatalog = Cat
            ' Betalt is a boolean and, unlike most columns here, sets no Nullable property, so the
            ' provider's own default applies.
            .Type = ADOX.DataTypeEnum.adBoolean
            .Properties("Default").Value = ""
            .DefinedSize = 1
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "BetDato"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "BankDato"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Slettet"
            .ParentCatalog = Cat
            ' Slettet is a boolean, defined like Betalt with an empty default, so rows carry the
            ' flag in the table itself.
            .Type = ADOX.DataTypeEnum.adBoolean
            .Properties("Default").Value = ""
            .DefinedSize = 1
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "PurreDato"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            ' InkassoDato follows the same pattern as PurreDato: a nullable date with no default
            ' value.
            .Name = "InkassoDato"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            .Name = "PurreForfall"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "InkassoForfall"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adDate
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        ' ocr
        Col = New ADOX.Column
        With Col
            ' Ocr also turns on Compressed UNICODE Strings. Jet then stores characters that fit in
            ' one byte in compressed form, while the column still holds up to 50 characters.
            .Name = "Ocr"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        ' Kredit
        Col = New ADOX.Column
        With Col
            .Name = "Kredit"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adBoolean
            ' Kredit gets default "0", so new rows start with Kredit false. Betalt and Slettet, by
            ' contrast, have an empty default.
            .Properties("Default").Value = "0"
            .DefinedSize = 1
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        ' Indeks

        ' ABID
        Idx = New ADOX.Index
        ' Index names differ from the column names they cover. ABID is a non-unique index over
        ' KID, so many rows can share one KID value.
        With Idx
            .Name = "ABID"
            .Unique = False
            .PrimaryKey = False
            ' The first argument must exactly match the name of a column already appended to Tbl.
            ' Otherwise the index append fails and, under Resume Next, the index is simply
            ' missing.
            .Columns.Append("KID", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' FaktNo2
        Idx = New ADOX.Index
        With Idx
            .Name = "FaktNo2"
            .Unique = False
            .PrimaryKey = False
            ' FaktNo2 indexes Nr2 and No indexes Nr. Both are non-unique, so lookups by either
            ' number are indexed but duplicate numbers are accepted.
            .Columns.Append("Nr2", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' No
        Idx = New ADOX.Index
        With Idx
            .Name = "No"
            .Unique = False
            .PrimaryKey = False
            .Columns.Append("Nr", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        'PrimaryKey
        Idx = New ADOX.Index
        ' PrimaryKey over ID is both unique and primary. Together with AutoIncrement, each row
        ' gets a distinct counter value as its key.
        With Idx
            .Name = "PrimaryKey"
            .Unique = True
            .PrimaryKey = True
            .Columns.Append("ID", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' SHID
        Idx = New ADOX.Index
        With Idx
            .Name = "SHID"
            .Unique = False
            .PrimaryKey = False
            ' SHID covers the Sted column and SKID covers Post, both non-unique, for lookups by
            ' place text and by the 4-character Post value.
            .Columns.Append("Sted", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' SKID
        Idx = New ADOX.Index
        With Idx
            .Name = "SKID"
            .Unique = False
            .PrimaryKey = False
            .Columns.Append("Post", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' WID
        Idx = New ADOX.Index
        With Idx
            .Name = "WID"
            .Unique = False
            .PrimaryKey = False
            ' WID is the last index. After it, appending Tbl to Cat.Tables creates the table and
            ' all its indexes in one step.
            .Columns.Append("WID", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' opprett tabell
        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' Builds the FargeSkala table: an auto-number ID, two text columns and a small integer, with a
    ''' primary key on ID. It follows the same build-then-append pattern as the Faktura sub.
    ''' </summary>
    Public Sub CreateTable_FargeSkala(ByVal Cat As ADOX.Catalog)


        ' As above, errors are skipped, so a rejected property or an existing FargeSkala table
        ' leaves no trace for the caller.
        On Error Resume Next

        Dim Col As ADOX.Column
        Dim Idx As ADOX.Index

        Dim Tbl As ADOX.Table   ' initierer tabell-variabel
        Tbl = New ADOX.Table

        ' Navn på tabell
        Tbl.Name = "FargeSkala"
        ' ParentCatalog is set on both the table and each column before any Properties access, for
        ' the same reason as in the Faktura sub.
        Tbl.ParentCatalog = Cat


        ' Tabell-felter

        Col = New ADOX.Column
        With Col
            .Name = "ID"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            ' AutoIncrement makes Jet number ID itself, and the primary key below relies on that
            ' to keep ID distinct.
            .Properties("AutoIncrement").Value = True
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With

        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            .Name = "Tekst"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 50
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            ' Farge is capped at 8 characters and allows an empty string. Longer values are
            ' rejected on insert.
            .Name = "Farge"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 8
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "Type"
            .ParentCatalog = Cat
            ' Type is adSmallInt, a 2-byte integer, so it holds values from -32768 to 32767 and
            ' defaults to 0.
            .Type = ADOX.DataTypeEnum.adSmallInt
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 2
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        ' Indeksering

        ' PrimaryKey
        Idx = New ADOX.Index
        With Idx
            .Name = "PrimaryKey"
            .Unique = True
            .PrimaryKey = True
            ' The primary key covers ID only, so Tekst and Farge may repeat across rows.
            .Columns.Append("ID", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)

        ' opprett tabell
        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' Builds the Fylke table: two text columns keyed on Fylkenr, with no auto-number column. Rows
    ''' must therefore supply their own Fylkenr.
    ''' </summary>
    Public Sub CreateTable_Fylke(ByVal Cat As ADOX.Catalog)

        ' Errors are skipped here too, so an existing Fylke table is left as it is.
        On Error Resume Next

        Dim Col As ADOX.Column
        Dim Idx As ADOX.Index

        Dim Tbl As ADOX.Table   ' initierer tabell-variabel
        Tbl = New ADOX.Table

        ' Navn på tabell
        Tbl.Name = "Fylke"
        Tbl.ParentCatalog = Cat


        ' Tabell-felter

        Col = New ADOX.Column
        With Col
            ' Fylkenr holds at most 2 characters and is the only key of the table.
            .Name = "Fylkenr"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 2
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            ' Fylkenavn holds up to 16 characters. Longer names are rejected on insert.
            .Name = "Fylkenavn"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            .DefinedSize = 16
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        ' Indeksering

        ' Fylkenr

        Idx = New ADOX.Index
        ' Two unique indexes are placed on the same Fylkenr column: this one named Fylkenr, and
        ' the primary key below. Either one alone is enough to reject a second row with an equal
        ' Fylkenr.
        With Idx
            .Name = "Fylkenr"
            .Unique = True
            .PrimaryKey = False
            .Columns.Append("Fylkenr", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' PrimaryKey
        Idx = New ADOX.Index
        ' Declaring PrimaryKey marks Fylkenr as the table's key, in addition to the separate
        ' unique index above.
        With Idx
            .Name = "PrimaryKey"
            .Unique = True
            .PrimaryKey = True
            .Columns.Append("Fylkenr", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)

        ' opprett tabell
        Cat.Tables.Append(Tbl)

    End Sub

    ''' <summary>
    ''' Builds the Ini table: an auto-number ID, an integer, a long binary field and a text field,
    ''' with a primary key on ID.
    ''' </summary>
    Public Sub CreateTable_Ini(ByVal Cat As ADOX.Catalog)

        ' Errors are skipped as in the other subs, so a second call against a catalog that already
        ' has Ini changes nothing.
        On Error Resume Next

        Dim Col As ADOX.Column
        Dim Idx As ADOX.Index

        Dim Tbl As ADOX.Table   ' initierer tabell-variabel
        Tbl = New ADOX.Table

        ' Navn på tabell
        Tbl.Name = "Ini"
        Tbl.ParentCatalog = Cat


        ' Tabell-felter

        Col = New ADOX.Column
        With Col
            .Name = "ID"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            ' ID is auto-numbered, so inserts need not supply it. The primary key at the end is
            ' built on this column.
            .Properties("AutoIncrement").Value = True
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With

        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            .Name = "dbVer"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adInteger
            ' dbVer is an integer defaulting to 0 when a row is inserted without it.
            .Properties("Default").Value = "0"
            .Properties("Nullable").Value = True
            .DefinedSize = 4
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        Col = New ADOX.Column
        With Col
            .Name = "Bin"
            .ParentCatalog = Cat
            ' adLongVarBinary is a long binary type, so Bin has no DefinedSize and is not limited
            ' to the few bytes the fixed-size columns use.
            .Type = ADOX.DataTypeEnum.adLongVarBinary
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing

        Col = New ADOX.Column
        With Col
            .Name = "YrCode"
            .ParentCatalog = Cat
            .Type = ADOX.DataTypeEnum.adVarWChar
            .Properties("Default").Value = ""
            .Properties("Nullable").Value = True
            .Properties("Jet OLEDB:Allow Zero Length").Value = True
            ' YrCode allows up to 100 characters, stored with Jet's compressed Unicode option and
            ' allowing an empty string.
            .Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
            .DefinedSize = 100
        End With
        Tbl.Columns.Append(Col)
        Col = Nothing


        ' PrimaryKey
        Idx = New ADOX.Index
        With Idx
            .Name = "PrimaryKey"
            .Unique = True
            .PrimaryKey = True
            ' The primary key covers only ID, the last definition before the table is created in
            ' the database.
            .Columns.Append("ID", DataTypeEnum.adVarWChar)
        End With
        Tbl.Indexes.Append(Idx)


        ' opprett tabell
        Cat.Tables.Append(Tbl)

    End Sub


End Module
