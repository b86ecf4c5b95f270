' Creates a new Jet database file at the given path and defines its tables through ADOX, with one
' method per table. CreateDB opens a catalog on the new file, passes that same catalog to each
' table builder in turn, and closes the connection after the last builder returns. Each builder
' shown makes a Table object, fills it with Column and Index objects, and only then appends it to
' the catalog, which is the step that writes the table into the file. The builders run under On
' Error Resume Next, so a step that fails is passed over and the next step still runs.
Option Strict Off
Option Explicit On

Imports ADOX

Partial Module mod_CreateDB_ADO

    ''' <summary>
    ''' Takes the full file path for the new database. Catalog.Create both makes the file and leaves
    ''' Cat connected to it. Any error it raises, for example when the file already exists, is not
    ''' caught here and reaches the caller before any table is built.
    ''' </summary>
    Public Sub CreateDB(ByVal sPath As String)

        ' CatalogClass is the creatable COM class behind the Catalog interface. Cat keeps the
        ' connection to the new file open across all the builder calls below.
        Dim Cat As ADOX.Catalog = New ADOX.CatalogClass

        ' The Locale Identifier in the connection string fixes the collation that the new file
        ' uses for sorting and comparing text.
        Cat.Create("Provider=Microsoft.Jet.OLEDB.4.0; Data Source =" & sPath & ";Locale Identifier=0x00000414")

        ' Every builder gets the same Cat and appends its table directly. The Avdeling, Avvik,
        ' AvvikBesk and AvvikType builders create indexes but no relations, so none of them needs
        ' another table to exist first.
        CreateTable_Avdeling(Cat)
        CreateTable_Avvik(Cat)
        CreateTable_AvvikBesk(Cat)
        CreateTable_AvvikType(Cat)
        CreateTable_Company(Cat)
        CreateTable_Faktura(Cat)
        CreateTable_FargeSkala(Cat)
        CreateTable_Fylke(Cat)
        CreateTable_Ini(Cat)
        CreateTable_Journal(Cat)
        CreateTable_JournalMatr(Cat)
        CreateTable_Kontakt(Cat)
        CreateTable_lnkVareMatr(Cat)
        CreateTable_lnkVarePros(Cat)
        CreateTable_MatrBatch(Cat)
        CreateTable_MatrGruppe(Cat)
        CreateTable_MatrType(Cat)
        CreateTable_MatrTypePris(Cat)
        CreateTable_OrdreStatus(Cat)
        CreateTable_Pasient(Cat)
        CreateTable_PostNr(Cat)
        CreateTable_Prosedyrer(Cat)
        CreateTable_Timebok(Cat)
        CreateTable_TSkjema(Cat)
        CreateTable_Vare(Cat)
        CreateTable_VareGruppe(Cat)
        CreateTable_Worker(Cat)

        ' Closing the catalog's connection releases the new file so that other code can open it.
        ' This line is reached only when Create succeeded, since CreateDB itself has no error
        ' handler.
        Cat.ActiveConnection.Close()

    End Sub

    ''' <summary>
    ''' Builds table Avdeling with an auto-numbered ID as its primary key and a text column Navn of
    ''' up to 50 characters.
    ''' </summary>
    Public Sub CreateTable_Avdeling(ByVal Cat As ADOX.Catalog)

        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        ' Any failing property assignment or append below is skipped, and execution moves on to
        ' the next line. As a result, a table can be appended with fewer columns, properties or
        ' indexes than are listed.
        On Error Resume Next

        'Tabell

        Dim Tbl As ADOX.Table = New ADOX.TableClass
        Tbl.Name = "Avdeling"
        ' Tying the table to the catalog before it is appended lets the provider resolve its
        ' Jet-specific settings.
        Tbl.ParentCatalog = Cat

        'Kolonne

        Col = New ADOX.Column
        Col.Name = "ID"
        ' ParentCatalog must be set before the Properties collection is used. Provider-specific
        ' properties such as AutoIncrement exist only once the column knows its catalog.
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        ' AutoIncrement makes Jet number new rows itself, so inserts leave ID out. As the primary
        ' key column below, ID cannot hold Null even though Nullable is set.
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        ' The column object already carries its type and size from the lines above. The type and
        ' size given here only fill the optional arguments of Append.
        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Navn"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        ' Allow Zero Length lets the field store an empty string as distinct from Null. Compressed
        ' UNICODE Strings has Jet store the text in compressed form.
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
        ' For text columns, DefinedSize is the maximum length in characters, here 50.
        Col.DefinedSize = 50

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        ' The index names its column as a string, so that name must match a column already added
        ' to Tbl. Unique together with PrimaryKey makes ID the table's key.
        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID", DataTypeEnum.adVarWChar, 0)
        ' Reflection.Missing.Value fills the optional Columns argument of Indexes.Append, because
        ' the index's columns were already set on Ind itself.
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        ' Appending to Cat.Tables is what creates the table in the open database file, with the
        ' columns and indexes collected above.
        Cat.Tables.Append(Tbl)

    End Sub

    ''' <summary>
    ''' Builds table Avvik with an auto-numbered ID key, several Integer reference columns
    ''' defaulting to 0, a date, two long text fields, three Boolean flags, an hours value and a
    ''' money amount. It also adds one non-unique index per reference column.
    ''' </summary>
    Public Sub CreateTable_Avvik(ByVal Cat As ADOX.Catalog)

        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        On Error Resume Next

        'Tabell

        Dim Tbl As ADOX.Table = New ADOX.TableClass
        Tbl.Name = "Avvik"
        Tbl.ParentCatalog = Cat

        'Kolonne

        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "WID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        ' The default is given as the text 0. Jet keeps a default as an expression, so a new row
        ' that omits WID gets numeric zero.
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "KID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "NotaID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Feiltype"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "AvdelingID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Dato"
        Col.ParentCatalog = Cat
        ' Dato is stored as a Jet date/time value, which takes 8 bytes.
        Col.Type = ADOX.DataTypeEnum.adDate
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "AvvikID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Aarsak"
        Col.ParentCatalog = Cat
        ' adLongVarWChar makes a long text field with no set length, so DefinedSize is left out
        ' here.
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tiltak"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Godkjent"
        Col.ParentCatalog = Cat
        ' The three Boolean flags set no Nullable property, and a Jet Yes/No field holds only True
        ' or False.
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties("Default").Value = ""
        Col.DefinedSize = 1

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Reparasjon"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties("Default").Value = ""
        Col.DefinedSize = 1

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Vrakes"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adBoolean
        Col.Properties("Default").Value = ""
        Col.DefinedSize = 1

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "BesluttetID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "GodkjentID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tidsfrist"
        Col.ParentCatalog = Cat
        ' Tidsfrist is plain text of up to 50 characters rather than a date, so any deadline is
        ' stored exactly as entered.
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
        Col.DefinedSize = 50

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Timer"
        Col.ParentCatalog = Cat
        ' Timer is a double-precision number, so fractional hours such as 1.5 are kept.
        Col.Type = ADOX.DataTypeEnum.adDouble
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Hon"
        Col.ParentCatalog = Cat
        ' adCurrency is Jet's fixed-point money type with four decimal places, so sums avoid the
        ' rounding that Double would bring.
        Col.Type = ADOX.DataTypeEnum.adCurrency
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 8

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Informert"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("Default").Value = "0"
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        ' Non-unique indexes on the reference columns speed lookups and joins on them, while still
        ' allowing the same value in many rows.
        Ind = New ADOX.Index
        Ind.Name = "AvdelingID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("AvdelingID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "AvvikID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("AvvikID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "BesluttetID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("BesluttetID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "GodkjentID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("GodkjentID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "KID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("KID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        ' This index is named TSkjemaID but covers NotaID, so code that finds the index by name
        ' gets the NotaID column.
        Ind.Name = "TSkjemaID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("NotaID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Ind = New ADOX.Index
        Ind.Name = "WID"
        Ind.Unique = False
        Ind.PrimaryKey = False
        Ind.Columns.Append("WID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Cat.Tables.Append(Tbl)

    End Sub

    ''' <summary>
    ''' Builds table AvvikBesk with an auto-numbered ID key, a short Tekst of up to 100 characters
    ''' and a long Notater field. AvvikType below has the same layout.
    ''' </summary>
    Public Sub CreateTable_AvvikBesk(ByVal Cat As ADOX.Catalog)

        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        On Error Resume Next

        'Tabell

        Dim Tbl As ADOX.Table = New ADOX.TableClass
        Tbl.Name = "AvvikBesk"
        Tbl.ParentCatalog = Cat

        'Kolonne

        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tekst"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Tekst sets no Compressed UNICODE Strings property, unlike Navn in Avdeling, so that
        ' property stays at its provider default.
        Col.DefinedSize = 100

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Notater"
        Col.ParentCatalog = Cat
        ' Option Strict Off lets the literal 203, the value of adLongVarWChar named in the
        ' comment, be assigned to the enum-typed Type property.
        Col.Type = 203 'ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        Cat.Tables.Append(Tbl)

    End Sub 'CreateTable_AvvikBesk

    ''' <summary>
    ''' Builds table AvvikType with the same three columns and primary key as AvvikBesk, under its
    ''' own name.
    ''' </summary>
    Public Sub CreateTable_AvvikType(ByVal Cat As ADOX.Catalog)

        Dim Col As ADOX.Column
        Dim Ind As ADOX.Index

        On Error Resume Next

        'Tabell

        Dim Tbl As ADOX.Table = New ADOX.TableClass
        Tbl.Name = "AvvikType"
        Tbl.ParentCatalog = Cat

        'Kolonne

        Col = New ADOX.Column
        Col.Name = "ID"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adInteger
        Col.Properties("AutoIncrement").Value = True
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.DefinedSize = 4

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Tekst"
        Col.ParentCatalog = Cat
        Col.Type = ADOX.DataTypeEnum.adVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        Col.DefinedSize = 100

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Col = New ADOX.Column
        Col.Name = "Notater"
        Col.ParentCatalog = Cat
        ' As in AvvikBesk, the number 203 is accepted here only because Option Strict is Off.
        Col.Type = 203 'ADOX.DataTypeEnum.adLongVarWChar
        Col.Properties("Default").Value = ""
        Col.Properties("Nullable").Value = True
        Col.Properties("Jet OLEDB:Allow Zero Length").Value = True

        Tbl.Columns.Append(Col, DataTypeEnum.adVarWChar, 0)
        Col = Nothing

        Ind = New ADOX.Index
        Ind.Name = "PrimaryKey"
        Ind.Unique = True
        Ind.PrimaryKey = True
        Ind.Columns.Append("ID", DataTypeEnum.adVarWChar, 0)
        Tbl.Indexes.Append(Ind, Reflection.Missing.Value)

        ' The table becomes part of the file at this append. Because errors are skipped, a failure
        ' here returns without a table, and CreateDB continues with the next builder.
        Cat.Tables.Append(Tbl)

    End Sub 'CreateTable_AvvikType

End Module
