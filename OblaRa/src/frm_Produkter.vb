' Lists the rows of table Vare in a grid and lets the user add, edit, delete and print them
' through buttons and matching toolbar tools. The ID of the clicked row is kept in txtID, which
' every edit and delete path reads, and a value of 0 means no row is chosen. Add and edit open
' frm_Produkt as a modal dialog with that ID, then reset txtID to 0 and call HentData so the grid
' reflects the change.
Imports Janus.Windows.GridEX
Imports Infragistics.Win.UltraWinToolbars

Public Class frm_Produkter

   Private Sub frm_Produkter_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
      HentData()
   End Sub

   Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
      Me.Close()
   End Sub

   Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
      Dim newProduct As frm_Produkt

      ' The text is converted to a number for the comparison, so the 0 left by an earlier reset
      ' blocks editing until a row is clicked again.
      If txtID.Text > 0 Then
         newProduct = New frm_Produkt
         newProduct.ID = txtID.Text
         newProduct.ShowDialog()
         newProduct.Dispose()
         txtID.Text = 0
         HentData()
      End If
   End Sub

   Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
      Dim newProduct As frm_Produkt

      newProduct = New frm_Produkt
      ' 0 is the value this form uses for no selection, so the dialog is given no existing row ID.
      newProduct.ID = 0
      newProduct.ShowDialog()
      newProduct.Dispose()
      txtID.Text = 0
      HentData()
   End Sub

   Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
      ' Each key is matched as an exact string, and these branches repeat the work of the
      ' cmdDelete, cmdNew, cmdEdit and cmdClose handlers.
      If e.Tool.Key = "Slett produkt" Then
         If txtID.Text > 0 Then
            If MessageBox.Show("Ønsker du å slette dette produkt?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
               ' CLng turns the text into a whole number before it is joined into the statement,
               ' so non-numeric text raises an error instead of reaching the database.
               LabCon.Execute("Delete From Vare Where ID=" & CLng(txtID.Text))
               txtID.Text = 0
               System.Threading.Thread.Sleep(1000)
               HentData()
            End If
         End If
      ElseIf e.Tool.Key = "Nytt produkt" Then
         Dim newProduct As frm_Produkt

         newProduct = New frm_Produkt
         newProduct.ID = 0
         newProduct.ShowDialog()
         newProduct.Dispose()
         txtID.Text = 0
         HentData()
      ElseIf e.Tool.Key = "Endre produkt" Then
         Dim newProduct As frm_Produkt

         If txtID.Text > 0 Then
            newProduct = New frm_Produkt
            newProduct.ID = txtID.Text
            newProduct.ShowDialog()
            newProduct.Dispose()
            txtID.Text = 0
            HentData()
         End If
      ElseIf e.Tool.Key = "Lukk" Then
         Me.Close()
      ElseIf e.Tool.Key = "Skriv ut" Then
         pGridPrint.DocumentName = "Produkter"
         pGridPrint.PageHeaderCenter = "Produkter"
         pGridPrint.PageFooterLeft = Firm.Navn
         ' QueryPageSettings below renumbers this text for each printed page.
         pGridPrint.PageFooterRight = "Side " & pGridPrint.Page + 1
         pGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
         pGridPrint.Print()
      End If
   End Sub

   Private Sub pGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles pGridPrint.QueryPageSettings
      pGridPrint.PageFooterRight = "Side " & pGridPrint.Page + 1
   End Sub

   Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
      If txtID.Text > 0 Then
         If MessageBox.Show("Ønsker du å slette dette produkt?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
            LabCon.Execute("Delete From Vare Where ID=" & CLng(txtID.Text))
            txtID.Text = 0
            System.Threading.Thread.Sleep(1000)
            HentData()
         End If
      End If
   End Sub

   Private Sub pGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pGrid.Click
      Dim myGroup As GridEXSelectedItem

      ' When several rows are selected, the last one's ID wins, and with none selected txtID keeps
      ' its old value.
      For Each myGroup In pGrid.SelectedItems
         ' Cell 0 holds Vare.ID because ID is the first column in HentData's SELECT.
         txtID.Text = myGroup.GetRow.Cells(0).Value
      Next
   End Sub

   Private Sub pGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pGrid.DoubleClick
      Dim myGroup As GridEXSelectedItem
      Dim newProduct As frm_Produkt

      ' Errors are shown to the user, and txtID keeps the last opened ID afterwards.
      On Error GoTo VisFeil
      ' Every selected row is opened in turn, and the grid is reloaded after each dialog closes.
      For Each myGroup In pGrid.SelectedItems
         txtID.Text = myGroup.GetRow.Cells(0).Value
         newProduct = New frm_Produkt
         newProduct.ID = txtID.Text
         newProduct.ShowDialog()
         newProduct.Dispose()
         HentData()
      Next
      Exit Sub
VisFeil:
      MessageBox.Show(Err.Description, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
   End Sub

   ''' <summary>
   ''' Reloads the grid. The query runs through an ADO recordset on LabCon, OleDbDataAdapter.Fill
   ''' copies that recordset into a new DataSet table named "result", and that table becomes the
   ''' grid's data source, sorted by Tekst, replacing the earlier data on each call.
   ''' </summary>
   Private Sub HentData()
      Dim strSQL As String
      Dim rs As ADODB.Recordset

      strSQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, Vare.KostPris, Vare.Pris1, Vare.Pris2, Vare.Pris3, Vare.Mva " & _
            "FROM Vare " & _
            "ORDER BY Vare.Tekst"
      With pGrid
         .Dock = System.Windows.Forms.DockStyle.Fill
         rs = New ADODB.Recordset
         rs.Open(strSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
         Dim adap As New System.Data.OleDb.OleDbDataAdapter
         Dim objDataSet As New System.Data.DataSet
         adap.Fill(objDataSet, rs, "result")
         .DataSource = objDataSet.Tables("result")
      End With
   End Sub

End Class
