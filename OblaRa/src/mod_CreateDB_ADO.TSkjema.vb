' Builds the "TSkjema" table definition in memory through ADOX and adds it to the catalog passed
' in, so that a Jet database file gets that table. Columns are defined one at a time, then the
' nine indexes, and the whole table is appended to the catalog in one final step. Nothing is
' written to the database until that last append. Index entries refer to columns only by name, so
' they must match the column names defined above them. Because errors are resumed, any step that
' fails is skipped and the routine still runs to the end without telling the caller.
Imports System.Math
Partial Module mod_CreateDB_ADO

    ''' <summary>
    ''' Cat must be an open ADOX catalog whose connection points at the target database. The table
    ''' is only created inside Cat when the final Tables.Append at the end of this routine succeeds.
    ''' </summary>
    Public Sub CreateTable_TSkjema(ByVal Cat As ADOX.Catalog)
        ' With resume-next, a rejected property value, a column append that fails or a failing
        ' table append is passed over. If the final append fails, for example because Cat already
        ' holds a table of this name, the routine returns normally with nothing created.
        On Error Resume Next

        Dim col As ADOX.Column
        Dim ind As ADOX.Index
        ' The table object exists only in memory until it is appended to Cat.Tables. Columns and
        ' indexes are attached to it first so the table is created with them in place.
        Dim TSkjema As New ADOX.Table

        TSkjema.Name = "TSkjema"
        ' The table is tied to the catalog before any columns are added to it, so the table and
        ' its columns use the same provider.
        TSkjema.ParentCatalog = Cat
        ' Each column block follows the same order. It creates a new Column, names it, sets
        ' ParentCatalog, and only then reads Properties. The provider-specific properties such as
        ' AutoIncrement and the "Jet OLEDB:" entries are only available once ParentCatalog is set.
        col = New ADOX.Column
        col.Name = "ID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        ' AutoIncrement makes the engine hand out ID values itself, so rows inserted later need
        ' not supply ID. This column is also the one the "PrimaryKey" index uses further down.
        col.Properties("AutoIncrement").Value = True
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        ' The variable is cleared and a new Column is created for every field. Appending the same
        ' object twice would try to add one column twice instead of defining a new one.
        col = Nothing
        col = New ADOX.Column
        ' Integer columns such as KID, WID and OrdreID default to 0. A row that omits them gets 0
        ' rather than Null, although Nullable still allows an explicit Null. DefinedSize 4 matches
        ' the 4-byte width of adInteger.
        col.Name = "KID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "WID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "OrdreID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "PasientID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "JobbNr"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' The date columns (Innmeldt, Ferdig, Provet, Ut, PasFDato, PKlokke) use adDate with
        ' DefinedSize 8, the 8-byte width of that type. Their Default is the empty string rather
        ' than 0.
        col.Name = "Innmeldt"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8

        ' Innmeldt is appended only after all of its properties are set, like every other column.
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Ferdig"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Provet"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Ut"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' adLongVarWChar gives a long Unicode text (memo) column with no DefinedSize. The long
        ' text fields Arbeid, Farge, Kommentar, Vedlegg, TeknKommentar, ArbBesk, Besk and
        ' NotaTekst are all built this way.
        col.Name = "Arbeid"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        ' Allow Zero Length lets a row store an empty string here as a value distinct from Null.
        ' The same setting is repeated on every text column in this table.
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Farge"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Kommentar"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Vedlegg"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' PasNavn is a bounded Unicode text column. A DefinedSize of 100 caps it at 100
        ' characters, while Referanse and Omgjoring2 below are capped at 50.
        col.Name = "PasNavn"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        col.DefinedSize = 100
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "PasFDato"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "PasNr"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "TeknKommentar"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' The Boolean columns (Avsluttet, Omgjoring, AvtaltPris, StandardOrdre) set no Nullable
        ' property. Only StandardOrdre gets "0" as its default; the other three get an empty
        ' string.
        col.Name = "Avsluttet"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adBoolean
        col.Properties("Default").Value = ""
        col.DefinedSize = 1
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "ArbBesk"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' adSmallInt columns such as Bok, StatusID, AntModeller, FargeSkala, FargeKode, optValg
        ' and Kjonn take DefinedSize 2, the 2-byte width of that type. Every one of them defaults
        ' to 0.
        col.Name = "Bok"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "StatusID"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Referanse"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        col.DefinedSize = 50
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Omgjoring"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adBoolean
        col.Properties("Default").Value = ""
        col.DefinedSize = 1
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Omgjoring2"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        col.DefinedSize = 50
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' AvtaltPris is a Boolean, while AvtaltPris2, the next column, is a currency amount. The
        ' two share a name stem but have different types.
        col.Name = "AvtaltPris"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adBoolean
        col.Properties("Default").Value = ""
        col.DefinedSize = 1
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' adCurrency columns take DefinedSize 8, the 8-byte width of the Jet currency type. Both
        ' AvtaltPris2 and Sum default to 0.
        col.Name = "AvtaltPris2"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adCurrency
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Sum"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adCurrency
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Besk"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "AntModeller"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "FargeSkala"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "FargeKode"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        ' BoksNr is a 4-byte integer like the ID-style columns, not a small integer like the code
        ' columns around it.
        col.Name = "BoksNr"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adInteger
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 4
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "optValg"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "PKlokke"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adDate
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.DefinedSize = 8
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "Kjonn"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adSmallInt
        col.Properties("Default").Value = "0"
        col.Properties("Nullable").Value = True
        col.DefinedSize = 2
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "StandardOrdre"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adBoolean
        col.Properties("Default").Value = "0"
        col.DefinedSize = 1
        TSkjema.Columns.Append(col)
        col = Nothing
        col = New ADOX.Column
        col.Name = "NotaTekst"
        col.ParentCatalog = Cat
        col.Type = ADOX.DataTypeEnum.adLongVarWChar
        col.Properties("Default").Value = ""
        col.Properties("Nullable").Value = True
        col.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Only NotaTekst sets Compressed UNICODE Strings. It asks Jet to store this column's
        ' Unicode text in compressed form; the other text columns keep the provider default.
        col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
        TSkjema.Columns.Append(col)
        col = Nothing
        ' Indexes are created after all the columns. Each one names its column by string, so a
        ' name must match a column already appended to TSkjema. Eight of the nine indexes are
        ' plain non-unique lookup indexes named after their single column.
        ind = New ADOX.Index
        ind.Name = "Arbeid"
        ind.Unique = False
        ind.PrimaryKey = False
        ' This index is built on the Arbeid memo column, so it depends on the provider accepting
        ' an index on a long text field. A rejection here would be skipped by the resume-next
        ' handler, and the table would be created without it.
        ind.Columns.Append("Arbeid")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "JobbNr"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("JobbNr")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "KID"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("KID")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "OrdreID"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("OrdreID")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "PasientID"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("PasientID")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "PasNr"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("PasNr")
        TSkjema.Indexes.Append(ind)
        ' The "PrimaryKey" index is the only one with Unique and PrimaryKey set, and it uses the
        ' auto-increment ID column. Setting PrimaryKey makes the engine reject duplicate or Null
        ' ID values in stored rows.
        ind = New ADOX.Index
        ind.Name = "PrimaryKey"
        ind.Unique = True
        ind.PrimaryKey = True
        ind.Columns.Append("ID")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "StatusID"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("StatusID")
        TSkjema.Indexes.Append(ind)
        ind = New ADOX.Index
        ind.Name = "WID"
        ind.Unique = False
        ind.PrimaryKey = False
        ind.Columns.Append("WID")
        ' WID is the last index added. Its column must keep the same name as the WID column
        ' defined above.
        TSkjema.Indexes.Append(ind)

        ' This single append is the step that actually creates the table, its columns and its
        ' indexes in the database behind Cat. If the table is not appended, none of the
        ' definitions above reach the database.
        Cat.Tables.Append(TSkjema)
    End Sub


End Module
