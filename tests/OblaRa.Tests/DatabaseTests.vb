Imports OblaRa

''' <summary>
''' Each test runs on a database from NyDatabase or StartetDatabase and reads results back through
''' Verdi. The Assert.Null checks expect Verdi to give Nothing when the query finds no row.
''' </summary>
Public Class DatabaseTests
    <Fact>
    Sub InnloggingenFinnerKatalogeneIMappenSomErServer()
        Dim Mappe As String = NyDatabase()
        Dim f As New frmOLEDBLogin
        ' The login window is given the folder from NyDatabase as its server. SQLConnect must then
        ' find exactly one catalogue there, named Lab, and enable OK.
        f.txtServer.Text = Mappe
        Kall(f, "SQLConnect")
        Assert.Equal(1, f.cboDatabase.Items.Count)
        Assert.Equal("Lab", f.cboDatabase.Items(0).Text)
        Assert.True(f.cmdOK.Enabled)
    End Sub

    <Fact>
    Sub FørsteStartOppgradererTilVersjon12OgAndreStartHopperOver()
        NyDatabase()
        ' StartBase runs twice on the same fresh database. After the first run dbVer must be 12,
        ' Grafikk True, FaktGebyr 0 and postcode 0150 must resolve to OSLO. After the second run
        ' dbVer must still be 12.
        StartBase(ConStr)
        Assert.Equal(12, CInt(Verdi("Select dbVer From Ini")))
        Assert.Equal(True, Verdi("Select Grafikk From Worker"))
        Assert.Equal(0.0, CDbl(Verdi("Select FaktGebyr From Company")))
        Assert.Equal("OSLO", FinnPostSted("0150"))
        StartBase(ConStr)
        Assert.Equal(12, CInt(Verdi("Select dbVer From Ini")))
    End Sub

    <Fact>
    Sub FørsteStartHenterFasteDataFraOptions()
        NyDatabase()
        Dim f As New frm_Options
        ' With FirstTime set, the Activated handler is run by name. It must fill PostNr, Fylke and
        ' FargeSkala and then close the window, which the IsDisposed check confirms.
        f.FirstTime = True
        f.Show()
        Kall(f, "frm_Options_Activated", f, EventArgs.Empty)
        Assert.True(CInt(Verdi("Select Count(*) From PostNr")) > 0)
        Assert.True(CInt(Verdi("Select Count(*) From Fylke")) > 0)
        Assert.True(CInt(Verdi("Select Count(*) From FargeSkala")) > 0)
        Assert.True(f.IsDisposed)
    End Sub

    <Fact>
    Sub KundegridetListerKunderPerGruppe()
        StartetDatabase()
        Dim rs As New ADODB.Recordset
        ' Opening on ID=0 gives an empty, updatable keyset recordset, so AddNew and Update only
        ' insert rows: one customer in group 1 and one in group 2.
        rs.Open("Select * From Kontakt Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        For Each Gruppe As Integer In {1, 2}
            rs.AddNew()
            rs.Fields("Firma").Value = "Tannlege " & Gruppe
            rs.Fields("KundeGruppe").Value = Gruppe
            rs.Update()
        Next
        Dim f As frm_Main = Hovedvindu()
        ' Only group 2 is offered and selected, so FillGrid must filter Kontakt on KundeGruppe and
        ' show just the one matching customer.
        f.cboKundeGrp.Items.Add("Gruppe 2", 2)
        f.cboKundeGrp.SelectedIndex = 0
        Kall(f, "FillGrid")
        Assert.Equal(1, f.kGrid.RowCount)
        Assert.Equal("Tannlege 2", f.kGrid.GetRow(0).Cells("Firma").Value)
        f.Dispose()
    End Sub

    <Fact>
    Sub DatoerBitsOgNyeIDerHolderSomPåSqlServer()
        StartetDatabase()
        Dim rs As New ADODB.Recordset
        rs.Open("Select * From Faktura Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        ' Dato gets the text from dFormat while Forfall gets a date with a time of day, so both
        ' ways of writing a date are exercised.
        rs.Fields("Dato").Value = dFormat(#1/5/2024#)
        rs.Fields("Forfall").Value = #1/19/2024 2:30:00 PM#
        ' -1, the Access value for true, is written into the bit column.
        rs.Fields("Betalt").Value = -1
        rs.Update()
        ' The new identity value is read from the recordset straight after Update.
        Dim NyID As Integer = rs.Fields("ID").Value
        Assert.True(NyID > 0)
        ' Dates compare as dates against sqlDato, the upper bound being midnight of the last day.
        Assert.Equal(NyID, CInt(Verdi("Select ID From Faktura Where Dato Between " & sqlDato(#1/5/2024#) & " And " & sqlDato(#1/6/2024#))))
        ' Forfall is 2:30 PM on the 19th, which lies past the midnight bound, so no row matches.
        Assert.Null(Verdi("Select ID From Faktura Where Forfall Between " & sqlDato(#1/1/2024#) & " And " & sqlDato(#1/19/2024#)))
        Assert.Equal(#1/19/2024 2:30:00 PM#, Verdi("Select Forfall From Faktura Where ID=" & NyID))
        ' A bit set with -1 reads back True and matches both =1 and <>0.
        Assert.Equal(True, Verdi("Select Betalt From Faktura Where ID=" & NyID))
        LabCon.Execute("Update Faktura Set Slettet=-1 Where ID=" & NyID)
        Assert.Equal(NyID, CInt(Verdi("Select ID From Faktura Where Slettet=1 And Betalt<>0")))
    End Sub

    <Fact>
    Sub NøstedeJoinsOgAccessSyntaksKjører()
        StartetDatabase()
        ' Ny inserts a row from column/value pairs and returns its ID. These four rows link
        ' contact, invoice, order and journal line so that every join in the query finds a
        ' partner.
        Dim KID As Integer = Ny("Kontakt", "Firma", "Tannlege", "Post", "0150")
        Dim FaktID As Integer = Ny("Faktura", "KID", KID)
        Dim SkjemaID As Integer = Ny("TSkjema", "KID", KID)
        Ny("Journal", "FaktID", FaktID, "TSkjemaID", SkjemaID)
        ' The nested JOIN .. ON .. ON form of the invoice report (rpt_Faktura).
        Assert.Equal(FaktID, CInt(Verdi("SELECT Faktura.ID FROM PostNr INNER JOIN Kontakt INNER JOIN Faktura INNER JOIN Journal ON Faktura.ID = Journal.FaktID ON Kontakt.ID = Faktura.KID ON PostNr.Postnr = Kontakt.Post INNER JOIN TSkjema ON Journal.TSkjemaID = TSkjema.ID")))
        ' The Access form Delete * From must run as well and leave the table empty.
        LabCon.Execute("Delete * From Journal")
        Assert.Null(Verdi("Select ID From Journal"))
    End Sub

    ''' <summary>The Jet type codes map a currency column to money, not to the big-integer type.</summary>
    <Fact>
    Sub ValutakolonneBlirMoney()
        Assert.Equal(ADODB.DataTypeEnum.adCurrency, modODBC.jetDatatypeToADOX(modODBC.dbCurrency))
        ' The big-integer code maps to the 32-bit adInteger.
        Assert.Equal(ADODB.DataTypeEnum.adInteger, modODBC.jetDatatypeToADOX(modODBC.dbBigInt))
    End Sub
End Class
