' Builds five tables in a Jet database through an ADOX catalog, one public routine per table:
' OrdreStatus, Pasient, PostNr, Prosedyrer and Timebok. Each routine follows the same path. It
' creates a Table, names it and ties it to the catalog, then builds and appends each Column with
' its provider properties. Next it builds and appends the indexes, and last it appends the
' finished table to Cat.Tables, which writes it to the database. The routines share no state
' beyond the catalog passed in, and none declares links to another table, so their call order does
' not matter to this code.
Option Strict Off
Option Explicit On

Partial Module mod_CreateDB_ADO
	
	''' <summary>
	''' Creates OrdreStatus with an auto-numbered ID as primary key, an integer StatusID with its
	''' own non-unique index, and a Status text of up to 50 characters.
	''' </summary>
	Public Sub CreateTable_OrdreStatus(ByVal Cat As ADOX.Catalog)
		' Any failing step is skipped and the routine carries on, so the caller gets no error and
		' cannot tell from this routine whether the table, a column or an index was actually
		' created.
		On Error Resume Next

		Dim Tbl As ADOX.Table
		Dim Col As ADOX.Column
		Dim Idx As ADOX.Index
		
		Tbl = New ADOX.Table
		
		'Opprette en ny tabell...
		Tbl.Name = "OrdreStatus"
		' The table and each column are tied to the catalog before any Properties entry is set,
		' because provider-specific properties such as AutoIncrement and the Jet OLEDB settings
		' only exist once ADOX knows the catalog's provider.
		Tbl.ParentCatalog = Cat

		'Feltene...
		Col = New ADOX.Column
		Col.Name = "ID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		' Jet assigns the next number itself on insert, so inserts into this table should leave ID
		' out.
		Col.Properties("AutoIncrement").Value = True
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		' Appending only adds the column to the table object in memory; nothing reaches the
		' database until Cat.Tables.Append at the end of the routine.
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "StatusID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		' With a default of 0, a row inserted without a StatusID gets 0 instead of null, although
		' Nullable still lets an explicit null through.
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Status"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		' Allow Zero Length lets an empty string be stored as a value distinct from null, and the
		' next property asks Jet to store the Unicode text compressed.
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		' The column holds at most 50 characters, so inserting a 60-character status is rejected
		' by the database.
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		'Indeksene...
		Idx = New ADOX.Index
		Idx.Name = "PrimaryKey"
		Idx.Unique = True
		Idx.PrimaryKey = True
		' Index columns are named by text, so the named column must already be in Tbl.Columns;
		' this is why every routine appends its fields before its indexes.
		Idx.Columns.Append("ID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "StatusID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("StatusID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		' This single append writes the table with its columns and indexes; if it fails, for
		' instance because a table of that name already exists, the error is swallowed like every
		' other step.
		Cat.Tables.Append(Tbl)
		
	End Sub
	
	''' <summary>
	''' Creates Pasient with an auto-numbered ID key plus a short reference, a name, two address
	''' lines and a postal code, all as text, with lookups indexed on Ref and Navn.
	''' </summary>
	Public Sub CreateTable_Pasient(ByVal Cat As ADOX.Catalog)
		On Error Resume Next

		Dim Tbl As ADOX.Table
		Dim Col As ADOX.Column
		Dim Idx As ADOX.Index
		
		Tbl = New ADOX.Table
		
		'Opprette en ny tabell...
		Tbl.Name = "Pasient"
		Tbl.ParentCatalog = Cat

		'Feltene...
		Col = New ADOX.Column
		Col.Name = "ID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("AutoIncrement").Value = True
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Ref"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		' Ref holds at most 10 characters.
		Col.DefinedSize = 10
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Navn"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Adr1"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Adr2"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Post"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		' Post is four characters, the same length as PostNr.Postnr, so a code such as "0150" fits
		' both and keeps its leading zero because it is text.
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		'Indeksene...
		Idx = New ADOX.Index
		' Non-unique, so several patients may share a name while searches by Navn still use the
		' index.
		Idx.Name = "Navn"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Navn", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "PrimaryKey"
		Idx.Unique = True
		Idx.PrimaryKey = True
		Idx.Columns.Append("ID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "Ref"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Ref", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Cat.Tables.Append(Tbl)
		
	End Sub
	
	''' <summary>
	''' Creates PostNr, keyed on the postal code text rather than an auto-number, with place,
	''' municipality and county columns, each of them indexed for lookups.
	''' </summary>
	Public Sub CreateTable_PostNr(ByVal Cat As ADOX.Catalog)
		On Error Resume Next

		Dim Tbl As ADOX.Table
		Dim Col As ADOX.Column
		Dim Idx As ADOX.Index
		
		Tbl = New ADOX.Table
		
		'Opprette en ny tabell...
		Tbl.Name = "PostNr"
		Tbl.ParentCatalog = Cat

		'Feltene...
		Col = New ADOX.Column
		' Postnr is text, not a number, so leading zeros survive; it becomes the primary key
		' below, so each code can be stored only once.
		Col.Name = "Postnr"
		Col.ParentCatalog = Cat
		' Unlike the other tables, the columns here do not set Compressed UNICODE Strings and so
		' keep the provider's default for it.
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Poststedsnavn"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Kommunekode"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Fylke"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		' Fylke and the following Kommune column each hold at most two characters, while
		' Kommunekode allows four.
		Col.DefinedSize = 2
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Kommune"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.DefinedSize = 2
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Kommunenavn"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		'Indeksene...
		Idx = New ADOX.Index
		Idx.Name = "Fylke"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Fylke", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "Kommune"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Kommune", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "Kommunekode"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Kommunekode", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "Kommunenavn"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Kommunenavn", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		' This non-unique index covers the same column as the unique primary key appended further
		' down, so Postnr ends up with two indexes.
		Idx = New ADOX.Index
		Idx.Name = "Postnr"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Postnr", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		' The index is named Poststed but covers Poststedsnavn, so code that opens an index by
		' name must use "Poststed".
		Idx.Name = "Poststed"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("Poststedsnavn", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "PrimaryKey"
		Idx.Unique = True
		Idx.PrimaryKey = True
		Idx.Columns.Append("Postnr", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Cat.Tables.Append(Tbl)
		
	End Sub
	
	''' <summary>
	''' Creates Prosedyrer with an auto-numbered ID and two 50-character text columns for a
	''' procedure number and its name.
	''' </summary>
	Public Sub CreateTable_Prosedyrer(ByVal Cat As ADOX.Catalog)
		On Error Resume Next

		Dim Tbl As ADOX.Table
		Dim Col As ADOX.Column
		Dim Idx As ADOX.Index
		
		Tbl = New ADOX.Table
		
		'Opprette en ny tabell...
		Tbl.Name = "Prosedyrer"
		Tbl.ParentCatalog = Cat

		'Feltene...
		Col = New ADOX.Column
		Col.Name = "ID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("AutoIncrement").Value = True
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Prosedyrenr"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Prosedyre"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Col.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
		Col.DefinedSize = 50
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		'Indeksene...
		Idx = New ADOX.Index
		' Two indexes cover ID: this non-unique one named ID and the unique primary key that
		' follows.
		Idx.Name = "ID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("ID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "PrimaryKey"
		Idx.Unique = True
		Idx.PrimaryKey = True
		Idx.Columns.Append("ID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Cat.Tables.Append(Tbl)
		
	End Sub
	
	''' <summary>
	''' Creates Timebok, where each row carries four integer reference columns, a date with start
	''' and end times, a length, free text, and a small integer Bok value.
	''' </summary>
	Public Sub CreateTable_Timebok(ByVal Cat As ADOX.Catalog)
		On Error Resume Next

		Dim Tbl As ADOX.Table
		Dim Col As ADOX.Column
		Dim Idx As ADOX.Index
		
		Tbl = New ADOX.Table
		
		'Opprette en ny tabell...
		Tbl.Name = "Timebok"
		Tbl.ParentCatalog = Cat

		'Feltene...
		Col = New ADOX.Column
		Col.Name = "ID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("AutoIncrement").Value = True
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		' KID, WID, OppMID and TSkjemaID are plain integers defaulting to 0, each with its own
		' non-unique index below; the database does not check that they match rows elsewhere.
		Col.Name = "KID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "WID"
		Col.ParentCatalog = Cat
		' adInteger is a four-byte signed value, so these columns hold numbers from -2,147,483,648
		' to 2,147,483,647.
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "OppMID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Dato"
		Col.ParentCatalog = Cat
		' Dato, Fra and Til are Jet date/time values of eight bytes, so each can hold a date, a
		' time of day or both.
		Col.Type = ADOX.DataTypeEnum.adDate
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 8
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Fra"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adDate
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 8
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Til"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adDate
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 8
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Lengde"
		Col.ParentCatalog = Cat
		' Lengde is a plain integer with default 0; nothing here ties it to the Fra and Til
		' columns.
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Tekst"
		Col.ParentCatalog = Cat
		' Tekst is a long text (memo) column, so no DefinedSize is set and its length is not
		' capped at 50 like the other text fields.
		Col.Type = ADOX.DataTypeEnum.adLongVarWChar
		Col.Properties("Default").Value = ""
		Col.Properties("Nullable").Value = True
		Col.Properties("Jet OLEDB:Allow Zero Length").Value = True
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "TSkjemaID"
		Col.ParentCatalog = Cat
		Col.Type = ADOX.DataTypeEnum.adInteger
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 4
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		Col = New ADOX.Column
		Col.Name = "Bok"
		Col.ParentCatalog = Cat
		' adSmallInt is two bytes, so Bok accepts only values from -32,768 to 32,767.
		Col.Type = ADOX.DataTypeEnum.adSmallInt
		Col.Properties("Default").Value = "0"
		Col.Properties("Nullable").Value = True
		Col.DefinedSize = 2
		Tbl.Columns.Append(Col, ADOX.DataTypeEnum.adVarWChar, 0)
		Col = Nothing
		
		'Indeksene...
		Idx = New ADOX.Index
		' Indexes are appended in name order; only the one named PrimaryKey is unique, and Dato,
		' Fra and Til get no index.
		Idx.Name = "KID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("KID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "OppMID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("OppMID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "PrimaryKey"
		Idx.Unique = True
		Idx.PrimaryKey = True
		Idx.Columns.Append("ID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "TSkjemaID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("TSkjemaID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Idx = New ADOX.Index
		Idx.Name = "WID"
		Idx.Unique = False
		Idx.PrimaryKey = False
		Idx.Columns.Append("WID", ADOX.DataTypeEnum.adVarWChar, 0)
		Tbl.Indexes.Append(Idx)
		
		Cat.Tables.Append(Tbl)
		
	End Sub
	
End Module
