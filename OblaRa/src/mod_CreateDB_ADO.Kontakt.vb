' Builds the schema of a Jet database table named Kontakt through ADOX and registers it in the
' catalog passed in. A single ADOX.Table object is filled in memory, column by column and then
' index by index, and it reaches the database only at the final Cat.Tables.Append. The columns
' hold contact, address and phone text, two memo fields, two yes/no flags, integer group and count
' values, and fifteen double-precision values in five numbered groups. Nine indexes follow, the
' primary key on ID and a unique index on KundeNr among them. Because indexes name their columns
' by text, every column must be appended before any index that refers to it.
Partial Module mod_CreateDB_ADO
    ''' <summary>
    ''' Cat is the catalog that receives the new table, and its ParentCatalog link is also what
    ''' makes the provider-specific column properties below reachable. Under On Error Resume Next,
    ''' any statement that fails is skipped and execution goes on with the next one. That covers an
    ''' unsupported property, a rejected index and a failing final append alike, and in every case
    ''' the sub returns normally with no error raised to the caller.
    ''' </summary>
    Public Sub CreateTable_Kontakt(ByVal Cat As ADOX.Catalog)

        'Tabellstruktur: Kontakt
        'ID                         AutoVerdi                   
        'RID                        Tall        Heltall         
        'KundeNr                    Tall        Heltall         
        'Kontakt                    Tekst       100 tegn
        'Tittel                     Tekst       50 tegn
        'FNavn                      Tekst       50 tegn
        'ENavn                      Tekst       50 tegn
        'Firma                      Tekst       50 tegn
        'Adr1                       Tekst       50 tegn
        'Adr2                       Tekst       50 tegn
        'Post                       Tekst       4 tegn
        'LAdr1                      Tekst       50 tegn
        'LAdr2                      Tekst       50 tegn
        'LPost                      Tekst       4 tegn
        'EMail                      Tekst       100 tegn
        'Merknad                    Notat
        'Tlf1                       Tekst       20 tegn
        'Tlf2                       Tekst       20 tegn
        'Mobil                      Tekst       20 tegn
        'TlfPriv                    Tekst       20 tegn
        'Info                       Notat
        'RabProd                    Ja/Nei
        'RabSamle                   Ja/Nei
        'PrisGruppe                 Tall        Heltall         
        'KundeGruppe                Tall        Heltall         
        'KredDager                  Tall        Heltall         
        'Rabmin1                    Tall        Reell
        'Rabmax1                    Tall        Reell
        'Rabmin2                    Tall        Reell
        'Rabmax2                    Tall        Reell
        'Rabmin3                    Tall        Reell
        'Rabmax3                    Tall        Reell
        'Rabmin4                    Tall        Reell
        'Rabmax4                    Tall        Reell
        'Rabmin5                    Tall        Reell
        'Rabmax5                    Tall        Reell
        'Rabatt1                    Tall        Reell
        'Rabatt2                    Tall        Reell
        'Rabatt3                    Tall        Reell
        'Rabatt4                    Tall        Reell
        'Rabatt5                    Tall        Reell

        'Indeksstruktur: Kontakt
        'ENavn                      ENavn                       
        'Fnavn                      FNavn                       
        'KundeGruppe                KundeGruppe                 
        'KundeNr                    KundeNr                     
        'LPost                      LPost                       
        'Post                       Post                        
        'PrimaryKey                 ID                          
        'RID                        RID                         
        'Tittel                     Tittel                                

        On Error Resume Next

        ' MyCol and myIdx are reused for every column and index; each pass creates a fresh object
        ' with New before it is configured and appended.
        Dim MyCol As ADOX.Column
        Dim myIdx As ADOX.Index
        ' The table starts out detached from any database, so everything set on it until
        ' Cat.Tables.Append only changes this in-memory object.
        Dim MyTbl As New ADOX.Table

        ' Inside this block a leading dot refers to MyTbl, except within the nested With MyCol and
        ' With myIdx blocks, where it refers to the column or index instead.
        With MyTbl
            .Name = "Kontakt"
            ' ParentCatalog is set first on the table and on each column so that ADOX can resolve
            ' provider properties such as AutoIncrement and the Jet OLEDB entries; properties
            ' accessed without it may not exist, and under Resume Next that failure would pass
            ' silently.
            .ParentCatalog = Cat

            'Legg til kolonner i tabellen
            MyCol = New ADOX.Column
            With MyCol
                ' ID is the first column appended, and columns appear in the table in the order
                ' they are appended here.
                .Name = "ID"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adInteger
                ' AutoIncrement on a long integer makes Jet fill the value itself on each insert,
                ' which is what the header comment lists as AutoVerdi.
                .Properties("AutoIncrement").Value = True
                .Properties("Default").Value = ""
                ' Nullable here means the column does not require a value; ID still gets non-null,
                ' unique values because it becomes the primary key index further down.
                .Properties("Nullable").Value = True
                ' For numeric types DefinedSize is in bytes: 4 bytes for adInteger, a 32-bit long
                ' integer.
                .DefinedSize = 4
            End With
            ' After End With the dot again points to MyTbl, so the column is added to the table's
            ' Columns collection, not to the column itself.
            .Columns.Append(MyCol)
            ' Dropping the reference ensures the next assignment starts from a new Column object,
            ' so each object is appended to the table only once.
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "RID"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adInteger
                ' The default is given as the expression text "0", so a row inserted without a
                ' value for this column stores 0 rather than Null.
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                ' KundeNr gets default 0 and later a unique index, so if two rows are inserted
                ' without a KundeNr, both receive 0 and the second insert violates that index.
                .Name = "KundeNr"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adInteger
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Kontakt"
                .ParentCatalog = Cat
                ' adVarWChar is variable-length Unicode text; DefinedSize for text types is the
                ' maximum number of characters, here 100.
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                ' Allowing zero length lets an empty string be stored as a value distinct from
                ' Null; with it off, Jet rejects an empty string in this column.
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 100
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Tittel"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' Compressed Unicode storage is turned on only for Tittel, FNavn and ENavn; it
                ' affects how Jet stores the text on disk, not the values read back.
                .Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "FNavn"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
                ' FNavn and ENavn use the same text settings as Tittel, so all three differ from
                ' the other 50-character columns only in compression.
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "ENavn"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .Properties("Jet OLEDB:Compressed UNICODE Strings").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Firma"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Adr1"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Adr2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Post"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' Post holds at most 4 characters; a longer value is refused on insert or update
                ' instead of being cut short.
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "LAdr1"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' LAdr1, LAdr2 and LPost repeat the Adr1, Adr2 and Post settings exactly: lengths
                ' 50, 50 and 4, with empty strings allowed.
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "LAdr2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 50
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "LPost"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' Same 4-character limit as Post, so the two columns accept the same range of
                ' values.
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "EMail"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' EMail shares the 100-character limit of the Kontakt column, twice the length of
                ' the name and address columns.
                .DefinedSize = 100
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Merknad"
                .ParentCatalog = Cat
                ' adLongVarWChar is a memo column with no fixed limit, which is why no DefinedSize
                ' is set here.
                .Type = ADOX.DataTypeEnum.adLongVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Tlf1"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                ' The four phone columns are plain text of up to 20 characters, so any characters
                ' are stored as given, with no numeric checking.
                .DefinedSize = 20
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Tlf2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 20
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Mobil"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 20
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "TlfPriv"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
                .DefinedSize = 20
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Info"
                .ParentCatalog = Cat
                ' Info is the second memo column and uses the same settings as Merknad.
                .Type = ADOX.DataTypeEnum.adLongVarWChar
                .Properties("Default").Value = ""
                .Properties("Nullable").Value = True
                .Properties("Jet OLEDB:Allow Zero Length").Value = True
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "RabProd"
                .ParentCatalog = Cat
                ' adBoolean is Jet's yes/no type; unlike the other columns, no Nullable property
                ' is set on the two flag columns.
                .Type = ADOX.DataTypeEnum.adBoolean
                .Properties("Default").Value = ""
                ' DefinedSize 1 is the byte size given for the yes/no type, the same for RabSamle
                ' below.
                .DefinedSize = 1
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "RabSamle"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adBoolean
                .Properties("Default").Value = ""
                .DefinedSize = 1
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "PrisGruppe"
                .ParentCatalog = Cat
                ' PrisGruppe, KundeGruppe and KredDager are long integers defaulting to 0,
                ' matching RID and KundeNr.
                .Type = ADOX.DataTypeEnum.adInteger
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "KundeGruppe"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adInteger
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                ' KredDager has no index, unlike KundeGruppe, so lookups on it scan the table.
                .Name = "KredDager"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adInteger
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 4
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                ' The fifteen double columns come in five numbered groups, each made of a Rabmin,
                ' a Rabmax and a Rabatt column. All of them are appended in the order min1, max1
                ' through min5, max5, then Rabatt1 to Rabatt5.
                .Name = "Rabmin1"
                .ParentCatalog = Cat
                ' adDouble is an 8-byte floating-point number, which is why DefinedSize is 8 here
                ' and for every Rab column below.
                .Type = ADOX.DataTypeEnum.adDouble
                ' As with the integer columns, the default expression "0" means a new row starts
                ' with 0 here unless a value is supplied.
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmax1"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmin2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmax2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmin3"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmax3"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmin4"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmax4"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmin5"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabmax5"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                ' Rabatt1 to Rabatt5 come after all the min/max columns and use the same double
                ' type and default of 0.
                .Name = "Rabatt1"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabatt2"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabatt3"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabatt4"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            MyCol = New ADOX.Column
            With MyCol
                .Name = "Rabatt5"
                .ParentCatalog = Cat
                .Type = ADOX.DataTypeEnum.adDouble
                .Properties("Default").Value = "0"
                .Properties("Nullable").Value = True
                .DefinedSize = 8
            End With
            .Columns.Append(MyCol)
            MyCol = Nothing

            'Setter indekser
            myIdx = New ADOX.Index
            With myIdx
                ' An index has its own name, kept apart from the name of the column it covers;
                ' most names here match their column, but this is not required.
                .Name = "ENavn"
                .Unique = False
                .PrimaryKey = False
                ' The column is referenced by name, and that name must match a column already
                ' appended above; a typo would make this step fail, and under Resume Next the
                ' index would simply be left out.
                .Columns.Append("ENavn")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                ' The index name is spelled Fnavn while the covered column is FNavn, matching the
                ' header comment, so code that looks up this index by name must use Fnavn.
                .Name = "Fnavn"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("FNavn")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                ' KundeGruppe is indexed with duplicates allowed, since many contacts can share a
                ' group value.
                .Name = "KundeGruppe"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("KundeGruppe")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                .Name = "KundeNr"
                ' Unique on KundeNr makes the database reject a second row with the same customer
                ' number, including the shared default 0.
                .Unique = True
                .PrimaryKey = False
                .Columns.Append("KundeNr")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                .Name = "LPost"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("LPost")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                .Name = "Post"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("Post")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                ' The primary key index is named PrimaryKey and covers ID alone, giving each row a
                ' unique, required identifier.
                .Name = "PrimaryKey"
                .Unique = True
                ' PrimaryKey True also implies unique and non-null, so Unique True here only
                ' states that explicitly.
                .PrimaryKey = True
                .Columns.Append("ID")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                ' RID gets a non-unique index, so several rows can share one RID value.
                .Name = "RID"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("RID")
            End With
            .Indexes.Append(myIdx)

            myIdx = New ADOX.Index
            With myIdx
                .Name = "Tittel"
                .Unique = False
                .PrimaryKey = False
                .Columns.Append("Tittel")
            End With
            .Indexes.Append(myIdx)

        End With
        ' Appending the table to the catalog creates the table, its columns and its indexes in the
        ' database in one step. If this fails, for instance because a table named Kontakt already
        ' exists, nothing is created and the error is swallowed by Resume Next.
        Cat.Tables.Append(MyTbl)

    End Sub

End Module
