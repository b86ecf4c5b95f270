' Builds three tables (Vare, VareGruppe, Worker) inside the ADOX catalog the caller passes in, one
' Sub per table. Each Sub follows the same path: create an unattached Table, attach it to the
' catalog, add its columns one at a time, then its indexes, and only then append the table to
' Cat.Tables. The catalog is the only shared state, and no relations are created, so the three
' Subs can run in any order. Every Sub runs under On Error Resume Next, so a step that fails is
' skipped and the caller gets no error.
Partial Module mod_CreateDB_ADO
    'Tabell 29
    Public Sub CreateTable_Vare(ByVal Cat As ADOX.Catalog)
        ' With this in effect, a table that already exists or a property the provider refuses is
        ' passed over silently; the Sub still returns normally, possibly with the table missing or
        ' built differently.
        On Error Resume Next
        Dim oCol As ADOX.Column
        Dim oIdx As ADOX.Index
        Dim oTbl As New ADOX.Table


        oTbl.Name = "Vare"
        ' ParentCatalog must be set before any provider-specific property is touched, because ADOX
        ' resolves names like "AutoIncrement" and "Jet OLEDB:Allow Zero Length" through the
        ' catalog's provider.
        oTbl.ParentCatalog = Cat

        oCol = New ADOX.Column
        oCol.Name = "ID"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adInteger
        ' Jet fills this column itself on insert, so callers leave ID out of their INSERT
        ' statements and read the new value back afterwards.
        oCol.Properties("AutoIncrement").Value = True
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 4
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        ' Holds a plain integer, indexed below, but no relation is declared, so Jet does not check
        ' its value against any other table.
        oCol.Name = "GruppeID"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adInteger
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 4
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "VareNr"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        ' Without this, Jet would reject an empty string as a value, and the "" default above
        ' could not be stored.
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' For adVarWChar, DefinedSize is a count of characters, not bytes, so VareNr holds at most
        ' 20 characters.
        oCol.DefinedSize = 20
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Batch"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 20
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Tekst"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 255
        oTbl.Columns.Append(oCol)
        oCol = Nothing


        oCol = New ADOX.Column
        oCol.Name = "KostPris"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adDouble
        ' The default is given as text because Jet stores defaults as expressions; "0" makes a new
        ' row start at 0 when no price is supplied.
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 8
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Pris1"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adDouble
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 8
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Pris2"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adDouble
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 8
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Pris3"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adDouble
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 8
        oTbl.Columns.Append(oCol)
        oCol = Nothing



        oCol = New ADOX.Column
        oCol.Name = "Innhold"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 100
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Mva"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adBoolean
        ' No Nullable setting here, because a Jet Yes/No column always holds True or False and
        ' cannot be null.
        oCol.Properties("Default").Value = ""
        oCol.DefinedSize = 1
        oTbl.Columns.Append(oCol)
        oCol = Nothing


        ' A non-unique index, so several items may share one GruppeID while lookups by group stay
        ' fast.
        oIdx = New ADOX.Index
        oIdx.Name = "GruppeID"
        oIdx.Unique = False
        oIdx.PrimaryKey = False
        ' Index columns are named by string, so every column named here must already be in
        ' oTbl.Columns before the table is appended.
        oIdx.Columns.Append("GruppeID")
        oTbl.Indexes.Append(oIdx)


        oIdx = New ADOX.Index
        ' The name "PrimaryKey" matches the name Jet itself gives a primary key index; with Unique
        ' and PrimaryKey both True, duplicate ID values are refused.
        oIdx.Name = "PrimaryKey"
        oIdx.Unique = True
        oIdx.PrimaryKey = True
        oIdx.Columns.Append("ID")
        oTbl.Indexes.Append(oIdx)

        oIdx = New ADOX.Index
        ' Non-unique, so two rows may carry the same VareNr; only ID is kept unique.
        oIdx.Name = "VareNr"
        oIdx.Unique = False
        oIdx.PrimaryKey = False
        oIdx.Columns.Append("VareNr")
        oTbl.Indexes.Append(oIdx)


        ' Nothing reaches the database until this append; if it fails, for example because "Vare"
        ' already exists, the error is swallowed and all the work above is discarded.
        Cat.Tables.Append(oTbl)

    End Sub

    'Tabell 30
    Public Sub CreateTable_VareGruppe(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim oCol As ADOX.Column
        Dim oIdx As ADOX.Index
        Dim oTbl As New ADOX.Table


        oTbl.Name = "VareGruppe"
        oTbl.ParentCatalog = Cat

        oCol = New ADOX.Column
        oCol.Name = "ID"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adInteger
        ' VareGruppe.ID is generated by Jet in the same way as Vare.ID.
        oCol.Properties("AutoIncrement").Value = True
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 4
        oTbl.Columns.Append(oCol)
        oCol = Nothing


        oCol = New ADOX.Column
        oCol.Name = "Tekst"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Only 15 characters fit here, far fewer than the 255 allowed for Vare.Tekst.
        oCol.DefinedSize = 15
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Knapp"
        oCol.ParentCatalog = Cat
        ' A 2-byte integer, so its values range from -32768 to 32767 and new rows start at 0.
        oCol.Type = ADOX.DataTypeEnum.adSmallInt
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 2
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Inaktiv"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adBoolean
        ' Yes/No again, so new rows read False unless a value is given.
        oCol.Properties("Default").Value = ""
        oCol.DefinedSize = 1
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oIdx = New ADOX.Index
        oIdx.Name = "PrimaryKey"
        oIdx.Unique = True
        oIdx.PrimaryKey = True
        oIdx.Columns.Append("ID")
        oTbl.Indexes.Append(oIdx)


        ' Appended the same way as Vare, with the same silent outcome if a table of this name is
        ' already there.
        Cat.Tables.Append(oTbl)

    End Sub

    'Tabell 31
    Public Sub CreateTable_Worker(ByVal Cat As ADOX.Catalog)
        On Error Resume Next
        Dim oCol As ADOX.Column
        Dim oIdx As ADOX.Index
        Dim oTbl As New ADOX.Table


        oTbl.Name = "Worker"
        oTbl.ParentCatalog = Cat

        oCol = New ADOX.Column
        oCol.Name = "ID"
        oCol.ParentCatalog = Cat
        ' Unlike the other two tables, this ID has no AutoIncrement, so the caller must supply
        ' each value. Because of the primary key below, a second row that relies on the default of
        ' 0 would collide with the first.
        oCol.Type = ADOX.DataTypeEnum.adInteger
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 4
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Nr"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Two characters at most, so a number like "123" does not fit.
        oCol.DefinedSize = 2
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Navn"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 50
        oTbl.Columns.Append(oCol)
        oCol = Nothing


        oCol = New ADOX.Column
        oCol.Name = "Telefon"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 50
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "EPost"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 50
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Access"
        oCol.ParentCatalog = Cat
        ' A 2-byte integer starting at 0 on new rows; the meaning of its values is decided by the
        ' code that reads it.
        oCol.Type = ADOX.DataTypeEnum.adSmallInt
        oCol.Properties("Default").Value = "0"
        oCol.Properties("Nullable").Value = True
        oCol.DefinedSize = 2
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        oCol = New ADOX.Column
        oCol.Name = "Passord"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Stored as plain text of at most 50 characters; nothing in this Sub transforms the value.
        oCol.DefinedSize = 50
        oTbl.Columns.Append(oCol)
        oCol = Nothing


        oCol = New ADOX.Column
        oCol.Name = "Stilling"
        oCol.ParentCatalog = Cat
        oCol.Type = ADOX.DataTypeEnum.adVarWChar
        oCol.Properties("Default").Value = ""
        oCol.Properties("Nullable").Value = True
        oCol.Properties("Jet OLEDB:Allow Zero Length").Value = True
        oCol.DefinedSize = 50
        oTbl.Columns.Append(oCol)
        oCol = Nothing

        ' A second index over the same ID column that the primary key below also covers; it is
        ' non-unique, so it puts no rule of its own on the data.
        oIdx = New ADOX.Index
        oIdx.Name = "ID"
        oIdx.Unique = False
        oIdx.PrimaryKey = False
        oIdx.Columns.Append("ID")
        oTbl.Indexes.Append(oIdx)

        oIdx = New ADOX.Index
        oIdx.Name = "PrimaryKey"
        oIdx.Unique = True
        oIdx.PrimaryKey = True
        oIdx.Columns.Append("ID")
        oTbl.Indexes.Append(oIdx)


        ' This is the last table in the module, and it is appended under the same rules as the
        ' other two.
        Cat.Tables.Append(oTbl)

    End Sub

End Module
