' Shows material batches in three grids, one for each batch status (2, 3 and 1), plus a search
' grid, and lets the user open, print and refresh them. Loading the form, and closing any batch
' dialog, both run HentData, which re-queries the three status grids through the shared LabCon
' connection. The search grid is filled only when the search button is pressed. Each query opens
' an ADODB recordset, copies it into a new DataSet table named result through an OleDb adapter,
' and binds that table to its grid. Row formatting colours rows by HoldDato, and the toolbar
' prints the grid on the selected tab.
Imports Janus.Windows.GridEX
Imports ADODB

Public Class frm_BatchOversikt

    Private Sub frm_BatchOversikt_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Call HentData()
    End Sub

    ''' <summary>
    ''' Refreshes the three status grids but not the search grid. The three queries are independent,
    ''' so their order does not matter.
    ''' </summary>
    Private Sub HentData()
        Call HentAapen()
        Call HentLukket()
        Call HentLager()
    End Sub

    Private Sub HentAapen()
        Dim batchAdptr As OleDb.OleDbDataAdapter
        Dim batchDs As DataSet
        Dim SQL As String
        Dim rst As Recordset

        ' The BatchID alias and the HoldDato column are read by name in the double-click and
        ' row-formatting handlers, so renaming either in the SELECT breaks those handlers.
        SQL = "SELECT VareMatr.ID, VareMatrBatch.ID AS BatchID, VareMatr.Tekst, VareMatrBatch.BatchTekst, VareMatrBatch.Farge, VareMatrBatch.AapnetDato, VareMatrBatch.HoldDato, " & _
            "VareMatrBatch.Notat, VareMatrBatch.Status FROM VareMatr INNER JOIN VareMatrBatch ON VareMatr.ID = VareMatrBatch.MatrTypeID " & _
            "WHERE (VareMatrBatch.Status = 2) ORDER BY VareMatrBatch.AapnetDato"
        rst = New ADODB.Recordset
        rst.Open(SQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        batchAdptr = New OleDb.OleDbDataAdapter
        batchDs = New DataSet
        ' The Fill overload that takes an ADODB recordset copies its rows into a table named
        ' result. A new DataSet is built on each call, so a reload replaces the grid's binding
        ' instead of adding rows to the old table.
        batchAdptr.Fill(batchDs, rst, "result")

        AapenGrid.DataSource = batchDs.Tables("result")
    End Sub

    Private Sub HentLukket()
        Dim batchAdptr As OleDb.OleDbDataAdapter
        Dim batchDs As DataSet
        Dim SQL As String
        Dim rst As Recordset

        ' This query differs from the one in HentAapen in only three places: it also selects
        ' TomDato, it keeps status 3 rows, and it sorts by TomDato.
        SQL = "SELECT VareMatr.ID, VareMatrBatch.ID AS BatchID, VareMatr.Tekst, VareMatrBatch.BatchTekst, VareMatrBatch.Farge, VareMatrBatch.AapnetDato, VareMatrBatch.TomDato, " & _
            "VareMatrBatch.HoldDato, VareMatrBatch.Notat, VareMatrBatch.Status FROM VareMatr INNER JOIN VareMatrBatch ON " & _
            "VareMatr.ID = VareMatrBatch.MatrTypeID WHERE (VareMatrBatch.Status = 3) ORDER BY VareMatrBatch.TomDato"

        rst = New ADODB.Recordset
        rst.Open(SQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        batchAdptr = New OleDb.OleDbDataAdapter
        batchDs = New DataSet
        batchAdptr.Fill(batchDs, rst, "result")

        LukketGrid.DataSource = batchDs.Tables("result")
    End Sub

    Private Sub HentLager()
        Dim batchAdptr As OleDb.OleDbDataAdapter
        Dim batchDs As DataSet
        Dim SQL As String
        Dim rst As Recordset

        ' This query selects LagerDato instead of AapnetDato, keeps status 1 rows, and sorts by
        ' LagerDato.
        SQL = "SELECT VareMatr.ID, VareMatrBatch.ID AS BatchID, VareMatr.Tekst, VareMatrBatch.BatchTekst, VareMatrBatch.Farge, VareMatrBatch.LagerDato, VareMatrBatch.HoldDato, " & _
            "VareMatrBatch.Notat, VareMatrBatch.Status FROM VareMatr INNER JOIN VareMatrBatch ON VareMatr.ID = VareMatrBatch.MatrTypeID " & _
            "WHERE (VareMatrBatch.Status = 1) ORDER BY VareMatrBatch.LagerDato"

        rst = New ADODB.Recordset
        rst.Open(SQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        batchAdptr = New OleDb.OleDbDataAdapter
        batchDs = New DataSet
        batchAdptr.Fill(batchDs, rst, "result")

        LagerGrid.DataSource = batchDs.Tables("result")
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        ' Toolbar Code
        Select Case e.Tool.Key
            Case "Lukk"
                Me.Close()
            Case "Skriv ut"
                ' Portrait is set again before every print, so the landscape layout chosen for the
                ' search tab does not carry over to later printouts of the other tabs.
                PrintGrid.DefaultPageSettings.Landscape = False
                ' Tab indexes 0 to 3 map to the open, closed, stock and search grids in that
                ' order.
                Select Case UiTab.SelectedTab.Index
                    Case 0
                        PrintGrid.DocumentName = "Åpne batcher"
                        PrintGrid.PageHeaderCenter = "Åpne batcher"
                        PrintGrid.GridEX = AapenGrid
                    Case 1
                        PrintGrid.DocumentName = "Avsluttende batcher"
                        PrintGrid.PageHeaderCenter = "Avsluttede batcher"
                        PrintGrid.GridEX = LukketGrid
                    Case 2
                        PrintGrid.DocumentName = "Lagerførte batcher"
                        PrintGrid.PageHeaderCenter = "Lagerførte batcher"
                        PrintGrid.GridEX = LagerGrid
                    Case 3
                        PrintGrid.DocumentName = "Batchsøk"
                        PrintGrid.PageHeaderCenter = "Batchsøk"
                        PrintGrid.GridEX = SokGrid
                        PrintGrid.DefaultPageSettings.Landscape = True
                End Select
                PrintGrid.PageFooterLeft = Firm.Navn
                ' The footer shows Page plus one. The QueryPageSettings handler below updates it
                ' again for each page as it prints.
                PrintGrid.PageFooterRight = "Side " & PrintGrid.Page + 1
                PrintGrid.FitColumns = FitColumnsMode.SizingColumnWidth
                PrintGrid.Print()

        End Select
    End Sub

    Private Sub AapenGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles AapenGrid.DoubleClick
        ' One dialog instance serves every selected row. A form shown with ShowDialog is hidden
        ' rather than disposed when it closes, so it can be shown again with the next ID.
        Dim BatchForm As New frm_MatTann4

        For Each row As GridEXSelectedItem In AapenGrid.SelectedItems
            BatchForm.ID = row.GetRow.Cells("BatchID").Value
            BatchForm.ShowDialog()
        Next

        ' Reloads all three status grids after the dialogs close, because an edit can move a batch
        ' to another status and therefore to another grid.
        Call HentData()
    End Sub

    Private Sub AapenGrid_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles AapenGrid.FormattingRow

        If e.Row.RowType = RowType.Record Then
            Dim FormatStyle As New GridEXFormatStyle

            If IsDate(e.Row.Cells("HoldDato").Value) Then
                ' Rows whose HoldDato is less than 7 days after today turn yellow. For example, a
                ' HoldDato 3 days ahead gives a difference of 3. A past date gives a negative
                ' difference, which also passes this test.
                If DateDiff(DateInterval.Day, CDate(dFormat(Now())), e.Row.Cells("HoldDato").Value) < 7 Then
                    FormatStyle.BackColor = Color.Yellow
                    e.Row.RowStyle = FormatStyle
                End If

                ' This test comes after the yellow one and changes the same style object, so red
                ' overrides yellow. A HoldDato of today gives a difference of 0, which first sets
                ' yellow, then is equal to today and ends red.
                If CDate(e.Row.Cells("HoldDato").Value) <= CDate(dFormat(Now())) Then
                    FormatStyle.BackColor = Color.Red
                    e.Row.RowStyle = FormatStyle
                End If

            End If

        End If
    End Sub

    Private Sub LagerGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LagerGrid.DoubleClick
        Dim BatchForm As New frm_MatTann4

        For Each row As GridEXSelectedItem In LagerGrid.SelectedItems
            BatchForm.ID = row.GetRow.Cells("BatchID").Value
            BatchForm.ShowDialog()
        Next

        Call HentData()
    End Sub

    Private Sub LagerGrid_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles LagerGrid.FormattingRow

        If e.Row.RowType = RowType.Record Then
            Dim FormatStyle As New GridEXFormatStyle

            ' Uses the same colouring rules as the open-batch grid: yellow when HoldDato is under
            ' 7 days away, red when it is today or earlier.
            If IsDate(e.Row.Cells("HoldDato").Value) Then
                If DateDiff(DateInterval.Day, CDate(dFormat(Now())), e.Row.Cells("HoldDato").Value) < 7 Then
                    FormatStyle.BackColor = Color.Yellow
                    e.Row.RowStyle = FormatStyle
                End If

                If CDate(e.Row.Cells("HoldDato").Value) <= CDate(dFormat(Now())) Then
                    FormatStyle.BackColor = Color.Red
                    e.Row.RowStyle = FormatStyle
                End If

            End If

        End If
    End Sub

    Private Sub LukketGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles LukketGrid.DoubleClick
        Dim BatchForm As New frm_MatTann4

        For Each row As GridEXSelectedItem In LukketGrid.SelectedItems
            BatchForm.ID = row.GetRow.Cells("BatchID").Value
            BatchForm.ShowDialog()
        Next

        Call HentData()
    End Sub

    ''' <summary>
    ''' Builds the search from whichever of the four text boxes are filled. Each filled box adds an
    ''' "AND (...) " fragment, and empty boxes add nothing.
    ''' </summary>
    Private Sub HentSok()
        Dim SQL As String
        Dim btcAdptr As OleDb.OleDbDataAdapter
        Dim btcDs As DataSet
        Dim txtWhere As String = ""
        Dim rst As Recordset

        If Len(txtOrdre.Text) > 0 Then
            txtWhere = txtWhere & "AND (TSkjema.JobbNr LIKE " & BNum(txtOrdre.Text) & ") "
        End If

        If Len(txtKunde.Text) > 0 Then
            txtWhere = txtWhere & "AND (Kontakt.Firma LIKE '%" & BStr(txtKunde.Text) & "%') "
        End If

        If Len(txtPasient.Text) > 0 Then
            txtWhere = txtWhere & "AND (TSkjema.PasNavn LIKE '%" & BStr(txtPasient.Text) & "%') "
        End If

        If Len(txtBatch.Text) > 0 Then
            txtWhere = txtWhere & "AND (VareMatrBatch.BatchTekst LIKE '%" & BStr(txtBatch.Text) & "%') "
        End If

        ' Because these are inner joins through JournalMatr, the search finds only batches that
        ' are linked to at least one journal row, and it lists a batch once for each linked row.
        SQL = "SELECT VareMatr.ID, VareMatrBatch.ID AS BatchID, TSkjema.JobbNr, Kontakt.Firma, TSkjema.PasNavn, VareMatr.Tekst, VareMatrBatch.BatchTekst, " & _
            "VareMatrBatch.Farge, VareMatrBatch.AapnetDato, VareMatrBatch.TomDato, VareMatrBatch.HoldDato, " & _
            "VareMatrBatch.Notat, VareMatrBatch.Status " & _
            "FROM Kontakt INNER JOIN TSkjema ON Kontakt.ID = TSkjema.KID INNER JOIN JournalMatr ON TSkjema.ID = JournalMatr.TSkjemaID INNER JOIN VareMatr " & _
            "INNER JOIN VareMatrBatch ON VareMatr.ID = VareMatrBatch.MatrTypeID ON JournalMatr.BatchID = VareMatrBatch.ID WHERE "

        ' With one filter, "WHERE AND (" becomes "WHERE (", and the later ANDs stay as they are.
        ' With no filters, "WHERE " is removed, so every linked batch is returned.
        ' CompareMethod.Text makes both replacements case-insensitive, and a count of -1 replaces
        ' every match.
        If Len(txtWhere) > 0 Then
            SQL = SQL & txtWhere
            SQL = Replace(SQL, "WHERE AND ", "WHERE ", 1, -1, CompareMethod.Text)
        Else
            SQL = Replace(SQL, "WHERE ", "", 1, -1, CompareMethod.Text)
        End If
        SQL = Replace(SQL, "HAVING HAVING ", "HAVING ", 1, -1, CompareMethod.Text)

        ' Every fragment ends with a space, so ORDER BY can be appended directly.
        SQL = SQL & "ORDER BY TSkjema.JobbNr"
        rst = New ADODB.Recordset
        rst.Open(SQL, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        btcAdptr = New OleDb.OleDbDataAdapter
        btcDs = New DataSet
        btcAdptr.Fill(btcDs, rst, "result")

        SokGrid.DataSource = btcDs.Tables("result")

    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        Call HentSok()
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        ' Clears only the criteria. The search grid keeps its last results until the next search.
        txtOrdre.Text = ""
        txtKunde.Text = ""
        txtPasient.Text = ""
        txtBatch.Text = ""
    End Sub

    Private Sub PrintGrid_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles PrintGrid.QueryPageSettings
        ' Runs before each page is printed, so every page gets its own page number in the footer.
        PrintGrid.PageFooterRight = "Side " & PrintGrid.Page + 1
    End Sub
End Class
