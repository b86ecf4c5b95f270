' Defines six Access tables through ADOX by building a Table object in memory, filling its Columns
' and then its Indexes, and appending it to the caller's Catalog as the last step. Each sub works
' alone and shares nothing but the Catalog passed in, so they can be called in any order. Within a
' sub the order matters: ParentCatalog is set before any provider property is touched, columns
' exist before an index names them, and the table reaches the catalog only once it is fully
' described. Every sub runs under On Error Resume Next, so any step that fails is skipped silently
' and the caller gets no error.
Partial Module mod_CreateDB_ADO

    ''' <summary>
    ''' Builds "lnkVareMatr", a three-column table of integer pairs (VareID, MatrID) keyed by an
    ''' auto-numbered ID, with a separate lookup index on each of the two ID columns.
    ''' </summary>
    Sub CreateTable_lnkVareMatr(ByVal Cat As ADOX.Catalog)
        ' From here on a failing statement is skipped, not raised. If Cat is Nothing or
        ' "lnkVareMatr" already exists, the sub ends without adding anything and without telling
        ' the caller.
        On Error Resume Next

        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "lnkVareMatr"
        ' The table and each column are tied to Cat before any Properties item is read. ADOX only
        ' exposes provider properties such as "AutoIncrement" and the "Jet OLEDB:" ones once a
        ' parent catalog is known. If this is moved later, those settings fail and are silently
        ' dropped.
        Tbl.ParentCatalog = Cat

        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        ' Has the database fill ID itself on insert, so inserting code leaves ID out of its
        ' values.
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        ' For adInteger, DefinedSize is a byte width, not a character count: 4 bytes gives a
        ' signed 32-bit range of -2,147,483,648 to 2,147,483,647.
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        ' Clearing Col before the next New matters because errors are skipped. If a later New
        ' failed, the property assignments would hit Nothing and be skipped. Without the clear
        ' they would silently rewrite the column that was already appended.
        Col = Nothing

        'Field 2: VareID
        Col = New ADOX.Column
        Col.Name = "VareID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        ' The default is given as text. The provider stores it as the default expression, so a new
        ' row that omits VareID gets 0, not Null.
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 3: MatrID
        Col = New ADOX.Column
        Col.Name = "MatrID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: MatrID
        Ind = New ADOX.Index
        Ind.Name = "MatrID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        ' The index refers to its column by name only, so "MatrID" must already be in Tbl.Columns.
        ' If a column is renamed above, rename it here too, or the index append fails silently.
        Ind.Columns.Append("MatrID")
        Tbl.Indexes.Append(Ind)

        'Index 2: PrimaryKey
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        ' Setting PrimaryKey and Unique on the "ID" index makes it the table's key, so a second
        ' row with the same ID is rejected.
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)

        'Index 3: VareID
        Ind = New ADOX.Index
        Ind.Name = "VareID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("VareID")
        Tbl.Indexes.Append(Ind)

        ' The table and all its columns and indexes are created in the database in this single
        ' append. Nothing before this line touches the file.
        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' Builds "lnkVarePros", linking ProsedyreID to VareID with an integer Prioritet, plus an
    ''' auto-numbered ID. Its layout follows the same column-then-index pattern as the sub above.
    ''' </summary>
    Sub CreateTable_lnkVarePros(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "lnkVarePros"
        Tbl.ParentCatalog = Cat
        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing
        'Field 2: ProsedyreID
        Col = New ADOX.Column
        Col.Name = "ProsedyreID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing
        'Field 3: VareID
        Col = New ADOX.Column
        Col.Name = "VareID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing
        'Field 4: Prioritet
        Col = New ADOX.Column
        ' Prioritet is a plain integer with default 0. Nothing in this module constrains its range
        ' or uniqueness within a ProsedyreID.
        Col.Name = "Prioritet"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: ID
        Ind = New ADOX.Index
        Ind.Name = "ID"
        ' Unlike the other tables here, ID gets an ordinary non-unique index, and none of this
        ' sub's indexes is marked PrimaryKey.
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)
        'Index 2: ProsedyreID
        Ind = New ADOX.Index
        Ind.Name = "ProsedyreID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("ProsedyreID")
        Tbl.Indexes.Append(Ind)
        'Index 3: VareID
        Ind = New ADOX.Index
        Ind.Name = "VareID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("VareID")
        Tbl.Indexes.Append(Ind)

        ' As in every sub, a duplicate table name makes this append fail silently, leaving any
        ' existing "lnkVarePros" untouched.
        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' The sub is named MatrBatch but creates "VareMatrBatch". Code that opens the table must use
    ''' the name set on Tbl.Name, not the sub name.
    ''' </summary>
    Sub CreateTable_MatrBatch(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "VareMatrBatch"
        Tbl.ParentCatalog = Cat

        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 2: MatrTypeID
        Col = New ADOX.Column
        ' MatrTypeID holds an integer ID and defaults to 0. The index below speeds lookups by it,
        ' but no foreign-key constraint is declared.
        Col.Name = "MatrTypeID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 3: BatchTekst
        Col = New ADOX.Column
        Col.Name = "BatchTekst"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        ' "Allow Zero Length" lets the column hold an empty string as well as Null, so both values
        ' can appear and queries may need to test for both.
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' For adVarWChar, DefinedSize is a maximum in characters: a 15-character batch text fits,
        ' a 16-character one does not.
        Col.DefinedSize = 15
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 4: Farge
        Col = New ADOX.Column
        Col.Name = "Farge"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 10
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 5: FargeKode
        Col = New ADOX.Column
        Col.Name = "FargeKode"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' FargeKode holds at most 5 characters, Farge at most 10.
        Col.DefinedSize = 5
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 6: Status
        Col = New ADOX.Column
        Col.Name = "Status"
        Col.ParentCatalog = Cat
        ' adSmallInt is a 2-byte signed integer, so Status ranges from -32,768 to 32,767, with 0
        ' for new rows.
        Col.Type = ADOX.DataTypeEnum.adSmallInt
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 2
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 7: LagerDato
        Col = New ADOX.Column
        Col.Name = "LagerDato"
        Col.ParentCatalog = Cat
        ' adDate is an 8-byte date-time value. LagerDato, AapnetDato, TomDato and HoldDato are all
        ' built this same way and allow Null.
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 8: AapnetDato
        Col = New ADOX.Column
        Col.Name = "AapnetDato"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 9: TomDato
        Col = New ADOX.Column
        Col.Name = "TomDato"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 10: ArbStasjonID
        Col = New ADOX.Column
        Col.Name = "ArbStasjonID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 11: Notat
        Col = New ADOX.Column
        Col.Name = "Notat"
        Col.ParentCatalog = Cat
        ' adLongVarWChar is a long-text column with no DefinedSize, so Notat has no character
        ' limit set here, unlike the sized text fields above.
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 12: HoldDato
        Col = New ADOX.Column
        Col.Name = "HoldDato"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: ArbStasjonID
        Ind = New ADOX.Index
        ' Only ArbStasjonID, MatrTypeID and ID get indexes. Filtering on Status or the date
        ' columns gets no index support from this schema.
        Ind.Name = "ArbStasjonID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("ArbStasjonID")
        Tbl.Indexes.Append(Ind)

        'Index 2: MatrTypeID
        Ind = New ADOX.Index
        Ind.Name = "MatrTypeID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("MatrTypeID")
        Tbl.Indexes.Append(Ind)

        'Index 3: PrimaryKey
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)

        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' Builds "MatrGruppe": an auto-numbered ID and a Tekst of up to 20 characters, keyed on ID.
    ''' The "GruppeID" column created in the "VareMatr" sub holds integers in the same range as this
    ''' ID.
    ''' </summary>
    Sub CreateTable_MatrGruppe(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "MatrGruppe"
        Tbl.ParentCatalog = Cat

        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 2: Tekst
        Col = New ADOX.Column
        Col.Name = "Tekst"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 20
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: PrimaryKey
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)

        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' The sub is named MatrType but creates "VareMatr". Other tables here carry a MatrTypeID
    ''' column, while the table built in this sub is stored under the "VareMatr" name.
    ''' </summary>
    Sub CreateTable_MatrType(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "VareMatr"
        Tbl.ParentCatalog = Cat

        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 2: VareNr
        Col = New ADOX.Column
        Col.Name = "VareNr"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' With compression on, Jet stores Unicode text in a denser form where the characters allow
        ' it. Values read and written through ADO are unchanged.
        Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
        ' VareNr holds up to 10 characters. Tekst and Innhold below hold up to 100 each.
        Col.DefinedSize = 10
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 3: Tekst
        Col = New ADOX.Column
        Col.Name = "Tekst"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 100
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 4: Innhold
        Col = New ADOX.Column
        Col.Name = "Innhold"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 100
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 5: Kode
        Col = New ADOX.Column
        Col.Name = "Kode"
        Col.ParentCatalog = Cat
        ' Kode is long text with no size limit, unlike the other text columns in this table.
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 6: Type
        Col = New ADOX.Column
        Col.Name = "Type"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adSmallInt
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 2
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 7: Pris
        Col = New ADOX.Column
        Col.Name = "Pris"
        Col.ParentCatalog = Cat
        ' adCurrency is an 8-byte fixed-point number with four decimal places, so a price of
        ' 12.3456 is kept exactly rather than rounded as a floating value would be.
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 8: GruppeID
        Col = New ADOX.Column
        Col.Name = "GruppeID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 9: LeverandorID
        Col = New ADOX.Column
        Col.Name = "LeverandorID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 10: Mva
        Col = New ADOX.Column
        Col.Name = "Mva"
        Col.ParentCatalog = Cat
        ' Mva is a Boolean whose Nullable property is never set, unlike every other column in this
        ' module, so it is left at the provider's own setting.
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties("Default").Value = ""
        Col.DefinedSize = 1
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: GruppeID
        Ind = New ADOX.Index
        Ind.Name = "GruppeID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("GruppeID")
        Tbl.Indexes.Append(Ind)

        'Index 2: LeverandorID
        Ind = New ADOX.Index
        ' GruppeID and LeverandorID each get a non-unique index, so many rows can point to the
        ' same group or supplier.
        Ind.Name = "LeverandorID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("LeverandorID")
        Tbl.Indexes.Append(Ind)

        'Index 3: PrimaryKey
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)

        Cat.Tables.Append(Tbl)
    End Sub

    ''' <summary>
    ''' Builds "MatrTypePris": rows with a MatrTypeID, a Dato, a currency Pris and a Boolean Mva,
    ''' each with its own auto-numbered ID.
    ''' </summary>
    Sub CreateTable_MatrTypePris(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim Tbl As New ADOX.Table
        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        Tbl.Name = "MatrTypePris"
        Tbl.ParentCatalog = Cat

        'Field 1: ID
        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 2: MatrTypeID
        Col = New ADOX.Column
        Col.Name = "MatrTypeID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 3: Dato
        Col = New ADOX.Column
        Col.Name = "Dato"
        Col.ParentCatalog = Cat
        ' Dato allows Null. With an empty Default, nothing in this schema fills it in on insert.
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 4: Pris
        Col = New ADOX.Column
        Col.Name = "Pris"
        Col.ParentCatalog = Cat
        ' Same 8-byte, four-decimal currency type as Pris in "VareMatr", so amounts copied between
        ' the two tables keep their precision.
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Field 5: Mva
        Col = New ADOX.Column
        Col.Name = "Mva"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties("Default").Value = ""
        Col.DefinedSize = 1
        Tbl.Columns.Append(Col)
        Col = Nothing

        'Index 1: MatrTypeID
        Ind = New ADOX.Index
        Ind.Name = "MatrTypeID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("MatrTypeID")
        ' Only MatrTypeID is indexed besides the key, so lookups by MatrTypeID are indexed but
        ' searches on Dato are not.
        Tbl.Indexes.Append(Ind)

        'Index 2: PrimaryKey
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID")
        Tbl.Indexes.Append(Ind)

        ' The final append, as in every sub, is where the whole table is created. If it fails, for
        ' example because "MatrTypePris" already exists, the sub returns normally and the catalog
        ' is unchanged.
        Cat.Tables.Append(Tbl)
    End Sub

End Module
