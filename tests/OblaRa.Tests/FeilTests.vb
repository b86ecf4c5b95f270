Imports Infragistics.Win.UltraWinToolbars
Imports OblaRa

''' <summary>Slips in the program, each shown by the job it spoilt.</summary>
Public Class FeilTests

    <Fact>
    Sub SlettIAvviksbeskrivelserSletterBeskrivelsenOgIkkeAvvikstypen()
        StartetDatabase()
        Dim Type As Integer = Ny("AvvikType", "Tekst", "Feil farge")
        Dim Besk As Integer = Ny("AvvikBesk", "Tekst", "Fargen avviker fra bestillingen")
        Assert.Equal(Type, Besk)
        Dim f As New frm_AvviksBesk
        f.Show()
        Try
            f.Grid.Row = 1
            Kall(f, "Grid_ClickEvent", f.Grid, EventArgs.Empty)
            SvarNesteDialog(DialogResult.Yes)
            Kall(f, "TBar_ToolClick", f.TBar, New ToolClickEventArgs(f.TBar.Tools("Slett")))
            Assert.Null(Verdi("Select ID From AvvikBesk Where ID=" & Besk))
            Assert.Equal("Feil farge", Verdi("Select Tekst From AvvikType Where ID=" & Type))
        Finally
            f.Close()
        End Try
    End Sub

    ''' <summary>
    ''' An order opened by double-click in the order overview is found again by "Vis Ordre" on the
    ''' same row, so it does not open twice (the window is tagged "Ordre" & ID, not & JobbNr).
    ''' </summary>
    <Fact>
    Sub OrdreÅpnetMedDobbeltklikkIOversiktenÅpnesIkkeToGanger()
        StartetDatabase()
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            F.Close()
        Next
        Dim Hoved As New Form With {.IsMdiContainer = True}
        Hoved.Show()
        Try
            LisensStatus = eLisensstatus.lsOK
            Dim KID As Integer = Ny("Kontakt", "KundeNr", 1000, "Firma", "Tannlege Per")
            Dim ID As Integer = Ny("TSkjema", "KID", KID, "WID", 111111, "JobbNr", 17, "StatusID", CInt(Ordrestatus.nInnmeldt))
            Dim o As New frm_NotaOversikt With {.MdiParent = Hoved}
            o.Show()
            o.cboStatus.SelectedIndex = 0
            o.oGrid.Row = 0
            Kall(o, "oGrid_DoubleClick", o.oGrid, EventArgs.Empty)
            o.oGrid.Row = 0
            Kall(o, "oGrid_Click", o.oGrid, EventArgs.Empty)
            Kall(o, "Tbar_ToolClick", o.Tbar, New ToolClickEventArgs(o.Tbar.Tools("Vis Nota")))
            Dim Nota As frm_Nota = Assert.Single(Hoved.MdiChildren.OfType(Of frm_Nota))
            Assert.Equal(ID, Nota.ID)
        Finally
            Hoved.Close()
        End Try
    End Sub
End Class
