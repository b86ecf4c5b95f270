' Defines the Company table in the ADOX catalog passed in and creates it there. One Table object
' is filled with columns one at a time, and each column gets a name, a type, a default,
' nullability and a size. A primary-key index over ID is added after all the columns. The table is
' appended to the catalog last, so it is created in one step with all its columns and its key.
' Because errors are suppressed, the caller is not told if any step fails.
Option Strict Off
Option Explicit On

Imports ADOX

Partial Module mod_CreateDB_ADO
    Sub CreateTable_Company(ByVal Cat As ADOX.Catalog)
        ' Any step that raises an error is skipped and execution moves to the next line. This
        ' includes a property the provider rejects and appending a table named Company when the
        ' catalog already has one. The caller gets no error and no return value, so it has to
        ' check the catalog itself to confirm that the table exists.
        On Error Resume Next

        ' c1 is reused for every column. It is set to Nothing after each append, so the next New
        ' always starts from a blank column rather than changing one that has already been
        ' appended.
        Dim c1 As ADOX.Column
        Dim i1 As ADOX.Index
        Dim t1 As ADOX.Table

        'Company TABEL***********************
        t1 = New ADOX.Table
        t1.Name = "Company"
        ' The table and each column are tied to Cat before their provider-specific entries such as
        ' "Jet OLEDB:Allow Zero Length" are read from Properties. ADOX exposes those entries only
        ' once ParentCatalog is set.
        t1.ParentCatalog = Cat

        'ID
        c1 = New ADOX.Column
        c1.Name = "ID"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        ' Defaults are given as strings. The provider reads "0" as a default expression, so new
        ' rows get 0 here when no ID is supplied.
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        ' For fixed-width numeric types the size comes from the type: adInteger is 4 bytes and
        ' adSmallInt is 2. The DefinedSize values only repeat those sizes.
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'Navn
        c1 = New ADOX.Column
        c1.Name = "Navn"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        ' This works together with Default "". Zero-length strings are allowed, so a row can store
        ' an empty string in this column as well as Null.
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' For adVarWChar, DefinedSize is the maximum number of characters. Navn holds up to 100,
        ' so longer text does not fit.
        c1.DefinedSize = 100
        t1.Columns.Append(c1)
        c1 = Nothing

        'Adr1
        c1 = New ADOX.Column
        c1.Name = "Adr1"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 50
        t1.Columns.Append(c1)
        c1 = Nothing

        'Adr2
        c1 = New ADOX.Column
        c1.Name = "Adr2"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 50
        t1.Columns.Append(c1)
        c1 = Nothing

        'Post
        c1 = New ADOX.Column
        c1.Name = "Post"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Post allows only 4 characters. A value such as "0150" fits, but a five-character code
        ' does not.
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'Sted
        c1 = New ADOX.Column
        c1.Name = "Sted"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 50
        t1.Columns.Append(c1)
        c1 = Nothing

        'Telefon1
        c1 = New ADOX.Column
        c1.Name = "Telefon1"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' The phone and fax columns each allow 20 characters, enough for a number such as "+47 22
        ' 33 44 55" with spaces.
        c1.DefinedSize = 20
        t1.Columns.Append(c1)
        c1 = Nothing

        'Telefon2
        c1 = New ADOX.Column
        c1.Name = "Telefon2"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 20
        t1.Columns.Append(c1)
        c1 = Nothing

        'Telefax
        c1 = New ADOX.Column
        c1.Name = "Telefax"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 20
        t1.Columns.Append(c1)
        c1 = Nothing

        'OrgNr
        c1 = New ADOX.Column
        c1.Name = "OrgNr"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 15
        t1.Columns.Append(c1)
        c1 = Nothing

        'EPost
        c1 = New ADOX.Column
        c1.Name = "EPost"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 100
        t1.Columns.Append(c1)
        c1 = Nothing

        'NFaktura
        c1 = New ADOX.Column
        ' NFaktura starts a group of whole-number columns (NFaktura, NKred, NOrdre, NPas, NKvitt,
        ' NJobb). Each is a 4-byte integer that defaults to 0 and ranges from -2147483648 to
        ' 2147483647.
        c1.Name = "NFaktura"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'NKreditnota
        c1 = New ADOX.Column
        ' The stored column name is NKred, not the longer name in the comment above. Any code that
        ' reads or writes this column must use NKred.
        c1.Name = "NKred"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'NOrdre
        c1 = New ADOX.Column
        c1.Name = "NOrdre"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'NPas
        c1 = New ADOX.Column
        c1.Name = "NPas"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'NKvitt
        c1 = New ADOX.Column
        c1.Name = "NKvitt"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'NJobb
        c1 = New ADOX.Column
        c1.Name = "NJobb"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'Bankgiro
        c1 = New ADOX.Column
        c1.Name = "Bankgiro"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 15
        t1.Columns.Append(c1)
        c1 = Nothing

        'Postgiro
        c1 = New ADOX.Column
        c1.Name = "Postgiro"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 15
        t1.Columns.Append(c1)
        c1 = Nothing

        'FaktDager
        c1 = New ADOX.Column
        c1.Name = "FaktDager"
        c1.ParentCatalog = Cat
        ' adSmallInt holds -32768 to 32767, which is plenty for day counts such as FaktDager,
        ' Purredager and Inkassodager.
        c1.Type = DataTypeEnum.adSmallInt
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 2
        t1.Columns.Append(c1)
        c1 = Nothing

        'AntFaktura
        c1 = New ADOX.Column
        c1.Name = "AntFaktura"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adSmallInt
        ' AntFaktura defaults to 1, as does AntNota. The other small-integer columns default to 0,
        ' so a new row starts with 1 in both of these.
        c1.Properties("Default").Value = "1"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 2
        t1.Columns.Append(c1)
        c1 = Nothing

        'AntNota
        c1 = New ADOX.Column
        c1.Name = "AntNota"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adSmallInt
        c1.Properties("Default").Value = "1"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 2
        t1.Columns.Append(c1)
        c1 = Nothing


        'PurreOverskrift
        c1 = New ADOX.Column
        c1.Name = "PurreOverskrift"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 50
        t1.Columns.Append(c1)
        c1 = Nothing

        'InkassoOverskrift
        c1 = New ADOX.Column
        c1.Name = "InkassoOverskrift"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        c1.DefinedSize = 50
        t1.Columns.Append(c1)
        c1 = Nothing

        'MvaSats
        c1 = New ADOX.Column
        c1.Name = "MvaSats"
        c1.ParentCatalog = Cat
        ' MvaSats is a whole-number column. It stores 25 exactly, but it cannot keep a fraction
        ' such as 12.5.
        c1.Type = DataTypeEnum.adInteger
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 4
        t1.Columns.Append(c1)
        c1 = Nothing

        'Purredager
        c1 = New ADOX.Column
        c1.Name = "Purredager"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adSmallInt
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 2
        t1.Columns.Append(c1)
        c1 = Nothing

        'Inkassodager
        c1 = New ADOX.Column
        c1.Name = "Inkassodager"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adSmallInt
        c1.Properties("Default").Value = "0"
        c1.Properties("Nullable").Value = True
        c1.DefinedSize = 2
        t1.Columns.Append(c1)
        c1 = Nothing

        'Logo
        c1 = New ADOX.Column
        c1.Name = "Logo"
        c1.ParentCatalog = Cat
        ' Logo is long binary data and has no DefinedSize, because a long binary column has no
        ' fixed maximum length.
        c1.Type = DataTypeEnum.adLongVarBinary
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        t1.Columns.Append(c1)
        c1 = Nothing

        'FakturaTekst
        c1 = New ADOX.Column
        c1.Name = "FakturaTekst"
        c1.ParentCatalog = Cat
        c1.Type = DataTypeEnum.adVarWChar
        c1.Properties("Default").Value = ""
        c1.Properties("Nullable").Value = True
        c1.Properties("Jet OLEDB:Allow Zero Length").Value = True
        ' Compressed Unicode strings let Jet store this text in less space. At 255 characters,
        ' FakturaTekst is the longest text column defined here.
        c1.Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
        c1.DefinedSize = 255
        t1.Columns.Append(c1)
        c1 = Nothing

        ' Primary key.
        i1 = New ADOX.Index
        i1.Name = "PrimaryKey"
        i1.Unique = True
        ' Setting PrimaryKey together with Unique makes ID the table's key, so two rows cannot
        ' share an ID value. The index is appended to t1 before t1 itself goes into Cat, so the
        ' key is created together with the table.
        i1.PrimaryKey = True
        i1.Columns.Append("ID")
        t1.Indexes.Append(i1)

        ' Add the new table to the catalog.
        Cat.Tables.Append(t1)
    End Sub

End Module
