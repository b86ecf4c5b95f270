Imports System.Reflection
Imports OblaRa

''' <summary>
''' The jobs on the GridEX 2000 grid (AxGridEX20.AxGridEX), driven through the grid's own
''' rows as a user clicks, double-clicks, types and presses Delete in them.
''' </summary>
Public Class GridTests
    ''' <summary>
    ''' Reaches the DataGridView that the GridEX control draws its rows in. It takes the control's
    ''' first child, casts it to GridEXControl and returns that control's Grid. Tests then set cells
    ''' and raise events on the real rows instead of calling the form's handlers. If the first child
    ''' is of any other type, the cast throws.
    ''' </summary>
    Private Shared Function Rader(ByVal Grid As AxGridEX20.AxGridEX) As DataGridView
        Return CType(Grid.Controls(0), GridEX20Control.GridEXControl).Grid
    End Function

    ''' <summary>
    ''' Calls DataGridView's protected On… method named by Hendelse, choosing the overload whose one
    ''' parameter has e's runtime type. The grid then raises its own event and runs its own
    ''' handling, as it would for a user. If no such overload exists, GetMethod returns Nothing and
    ''' the Invoke call fails.
    ''' </summary>
    Private Shared Sub Bruker(ByVal g As DataGridView, ByVal Hendelse As String, ByVal e As EventArgs)
        GetType(DataGridView).GetMethod(Hendelse, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(g, {e})
    End Sub

    ''' <summary>Double-clicks row Rad (1-based), as the user does.</summary>
    Private Shared Sub Dobbeltklikk(ByVal Grid As AxGridEX20.AxGridEX, ByVal Rad As Integer)
        ' Rad is 1-based, so row 2 is DataGridView index 1. Column 1 is the one that gets clicked.
        Dim g As DataGridView = Rader(Grid)
        ' The current cell is moved first, and then the click and the double-click follow. This is
        ' the order a real double-click produces, and handlers that read the current row see the
        ' row that was clicked.
        g.CurrentCell = g(1, Rad - 1)
        Bruker(g, "OnCellClick", New DataGridViewCellEventArgs(1, Rad - 1))
        Bruker(g, "OnCellDoubleClick", New DataGridViewCellEventArgs(1, Rad - 1))
    End Sub

    ''' <summary>Types Tekst into the cell (0-based row and column) and leaves it.</summary>
    Private Shared Sub Skriv(ByVal g As DataGridView, ByVal Rad As Integer, ByVal Kolonne As Integer, ByVal Tekst As String)
        g.CurrentCell = g(Kolonne, Rad)
        ' BeginEdit(True) selects the cell's whole text, so the typed text replaces the old value
        ' instead of being added to it.
        Assert.True(g.BeginEdit(True))
        g.EditingControl.Text = Tekst
        ' EndEdit commits the value. DoEvents then lets queued messages run, so the save has
        ' finished before the test reads the database.
        Assert.True(g.EndEdit())
        Application.DoEvents()
    End Sub

    <Fact>
    Sub ProsedyrerListesLeggesTilEndresOgSlettesEtterSpørsmål()
        StartetDatabase()
        Ny("Prosedyrer", "Prosedyrenr", "P20", "Prosedyre", "Bro")
        Dim Krone As Integer = Ny("Prosedyrer", "Prosedyrenr", "P10", "Prosedyre", "Krone")
        Dim f As New frm_Prosedyrer
        f.Show()
        Try
            Dim g As DataGridView = Rader(f.Grid)
            ' P10 lists first although it was made second, so the grid orders its rows by
            ' procedure number. That is why DataGridView row 0 is the record stored in Krone.
            Assert.Equal(2, f.Grid.RowCount)
            Assert.Equal("P10", f.Grid.GetRowData(1).Value(2))
            Skriv(g, 0, 2, "Metallkrone")
            Assert.Equal("Metallkrone", Verdi("Select Prosedyre From Prosedyrer Where ID=" & Krone))
            ' The blank last row adds a procedure.
            Skriv(g, 2, 1, "P05")
            ' Index 2 is the blank row after the two records. Typing a number and then a name
            ' there makes a new record, which the lookup finds by its number.
            Skriv(g, 2, 2, "Innlegg")
            Assert.Equal("Innlegg", Verdi("Select Prosedyre From Prosedyrer Where Prosedyrenr='P05'"))
            Assert.Equal(3, f.Grid.RowCount)
            ' Delete asks first (BeforeDelete); No keeps the row.
            g.CurrentCell = g(1, 1)
            ' The No answer is queued before Delete is pressed, because the confirmation is a
            ' modal dialog. The row count stays at 3.
            SvarNesteDialog(DialogResult.No)
            Bruker(g, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal(3, CInt(Verdi("Select Count(*) From Prosedyrer")))
            g.CurrentCell = g(1, 1)
            ' The same row is deleted again, this time with Yes. The assertion checks the row is
            ' P20's by looking up that number, and the grid drops back to 2 rows.
            SvarNesteDialog(DialogResult.Yes)
            Bruker(g, "OnKeyDown", New KeyEventArgs(Keys.Delete))
            Assert.Equal(0, CInt(Verdi("Select Count(*) From Prosedyrer Where Prosedyrenr='P20'")))
            Assert.Equal(2, f.Grid.RowCount)
        Finally
            f.Close()
        End Try
    End Sub

    <Fact>
    Sub PasientsøketListerAktivePasienterOgDobbeltklikkVelgerPasienten()
        StartetDatabase()
        ' A new order lies behind the licence check: begin where it ends.
        LisensStatus = eLisensstatus.lsOK
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola")
        ' Three patients are made, and only the one with Sluttet True is left out. The asserted
        ' list shows the other two, with the patient made second listed first.
        Ny("Pasient", "Ref", "R2", "Navn", "Per Hansen", "Sluttet", False)
        Ny("Pasient", "Ref", "R1", "Navn", "Kari Nordmann", "Sluttet", False)
        Ny("Pasient", "Ref", "R3", "Navn", "Anne Slutt", "Sluttet", True)
        Dim n As New frm_NyNota With {.KundeID = KID, .ID = 0}
        n.Show()
        Try
            Dim Navn As New List(Of String)
            ' The callback receives the search dialog while it is open. It reads every row's
            ' column 3 (rows are 1-based) and double-clicks row 2. The order form should then hold
            ' that patient's name and the Ref R2.
            SvarNesteDialog(DialogResult.Cancel, Sub(d)
                                                     Dim s As frm_PasientSok = d
                                                     For i As Integer = 1 To s.Grid.RowCount
                                                         Navn.Add(s.Grid.GetRowData(i).Value(3))
                                                     Next
                                                     Dobbeltklikk(s.Grid, 2)
                                                 End Sub)
            Kall(n, "txtPasNavn_ButtonClick", n.txtPasNavn, EventArgs.Empty)
            Assert.Equal({"Kari Nordmann", "Per Hansen"}, Navn)
            Assert.Equal("Per Hansen", n.txtPasNavn.Text)
            Assert.Equal("R2", n.txtPasRef.Text)
        Finally
            n.Close()
        End Try
    End Sub

    <Fact>
    Sub KundekortetsOrdrerListesOgDobbeltklikkÅpnerOrdren()
        StartetDatabase()
        ' The customer gets two orders, and a third order belongs to another customer. The card's
        ' order grid must show only this customer's two orders.
        Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Ola", "Post", "")
        Dim Krone As Integer = Ny("TSkjema", "KID", KID, "JobbNr", 11, "WID", 111111, "StatusID", CInt(Ordrestatus.nInnmeldt), "Innmeldt", Today, "Arbeid", "Krone 11")
        Ny("TSkjema", "KID", KID, "JobbNr", 12, "WID", 111111, "StatusID", CInt(Ordrestatus.nInnmeldt), "Innmeldt", Today, "Arbeid", "Bro 21-23")
        Ny("TSkjema", "KID", Ny("Kontakt", "KundeNr", 1001, "Firma", "Tannlege Kari"), "JobbNr", 13, "StatusID", CInt(Ordrestatus.nInnmeldt), "Arbeid", "Annen kunde")
        Dim f As New frm_Kontakt With {.ID = KID}
        f.Show()
        Try
            Assert.Equal(2, f.nGrid.RowCount)
            ' Row 1 shows job 12 and row 2 shows job 11, so double-clicking row 2 opens the order
            ' stored in Krone. The callback captures the order form that opens, so the test can
            ' check its ID and work text.
            Assert.Equal("Bro 21-23", f.nGrid.GetRowData(1).Value(4))
            Assert.Equal("Innmeldt", f.nGrid.GetRowData(2).Value(9))
            Dim Ordre As frm_Nota = Nothing
            SvarNesteDialog(DialogResult.Cancel, Sub(d) Ordre = d)
            Dobbeltklikk(f.nGrid, 2)
            Assert.Equal(Krone, Ordre.ID)
            Assert.Equal("Krone 11", Ordre.txtArbBesk.Text)
        Finally
            f.Close()
        End Try
    End Sub
End Class
