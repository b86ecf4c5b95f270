' Lists material records in a grid, filtered by the group chosen in cboGruppe, and opens
' frm_MatTann2 to create or edit one. A grid click stores the first cell of the selected row in
' txtID, and the edit, delete and double-click actions read that ID. Each of these actions resets
' txtID to 0 afterwards, so every later action needs a new selection. After any dialog or delete,
' HentData reloads the grid. The toolbar keys repeat the button actions and add printing.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm_MatTann
	Inherits System.Windows.Forms.Form
	
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		Me.Close()
	End Sub
	
	Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
		
		' CDbl raises an error if txtID is empty or not numeric. A value of 0 means no row has
		' been selected.
		If CDbl(txtID.Text) > 0 Then
			If MsgBox("Ønsker du å slette denne posten?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then 
				' Both deletes share one transaction, so a record and its price rows are removed
				' together or not at all. On failure the rollback runs and the error is rethrown,
				' and the grid is not reloaded.
				LabCon.BeginTrans()
				Try
					LabCon.Execute("Delete From VareMatr Where ID=" & txtID.Text)
					' Price rows are linked through MatrTypeID, which holds the same ID as
					' VareMatr.ID.
					LabCon.Execute("Delete From MatrTypePris Where MatrTypeID=" & txtID.Text)
					LabCon.CommitTrans()
				Catch
					LabCon.RollbackTrans()
					Throw
				End Try
				Call HentData()
			End If
		Else
			MsgBox("Velg post for sletting.", MsgBoxStyle.Information)
		End If
		txtID.Text = 0
		
	End Sub
	
	Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
		
		If CDbl(txtID.Text) > 0 Then
			
' UPGRADE_WARNING: El tipo del formulario se actualizó a frm_MatTann2. Haga clic aquí para obtener más información.
			Dim frm As New frm_MatTann2
			' With Option Strict Off, the text is converted implicitly to the type of the ID
			' property.
			frm.ID = txtID.Text
			frm.ShowDialog()
			Call HentData()
		Else
			MsgBox("Velg post for endring.", MsgBoxStyle.Information)
		End If
		txtID.Text = 0
		
	End Sub
	
	Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
		
' UPGRADE_WARNING: El tipo del formulario se actualizó a frm_MatTann2. Haga clic aquí para obtener más información.
		Dim frm As New frm_MatTann2
		' ID 0 is the same value this form uses for "no record selected".
		frm.ID = 0
		frm.ShowDialog()
		Call HentData()
		txtID.Text = 0
		
	End Sub
	
	Private Sub frm_MatTann_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' Any error during loading shows its number and text, then closes the form.
		On Error GoTo L0
		
		mGrid.Dock = Windows.Forms.DockStyle.Fill
		
		Call SetCbo()
		Call HentData()
		Exit Sub
		
L0: 
		MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
		Me.Close()
	End Sub
	
	Private Sub SetCbo()
		Dim rs As ADODB.Recordset
		rs = New ADODB.Recordset
		
		' Errors here are suppressed, so a failed query leaves only the "<Alle grupper>" entry,
		' whose item data is 0.
		On Error Resume Next
		
		cboGruppe.Items.Clear()
		
		cboGruppe.Items.Add(New VB6.ListBoxItem("<Alle grupper>", 0))
		
		rs.Open("Select * From MatrGruppe Order by Tekst;", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
		If Not rs.EOF Then
			While Not rs.EOF
				If Len(rs.Fields("Tekst").Value) > 0 Then
					cboGruppe.Items.Add(New VB6.ListBoxItem(BStr(rs.Fields("Tekst").Value), rs.Fields("ID").Value))
				End If
				rs.MoveNext()
			End While
		End If
		
		' Items.Clear resets the index to -1, so this assignment raises SelectedIndexChanged,
		' which calls HentData before Load calls it again.
		cboGruppe.SelectedIndex = 0
		
		rs.Close()
		
	End Sub
	
	Private Sub HentData()
		Dim strSQL As String
		Dim rsMatr As ADODB.Recordset
		Dim da As OleDb.OleDbDataAdapter
		Dim ds As DataSet
		
		' Item data 0 selects every record with GruppeID >= 0. A group entry with ID 5 instead
		' builds WHERE GruppeID=5.
		If VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) = 0 Then
			' The LEFT JOIN keeps records whose GruppeID matches no group, and their MTekst column
			' is then null.
			strSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Kostpris, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3" & " FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID" & " WHERE (((VareMatr.GruppeID)>=0));"
		Else
			strSQL = "SELECT VareMatr.ID, MatrGruppe.Tekst AS MTekst, VareMatr.VareNr, VareMatr.Tekst, VareMatr.Kostpris, VareMatr.Pris1, VareMatr.Pris2, VareMatr.Pris3" & " FROM VareMatr LEFT JOIN MatrGruppe ON VareMatr.GruppeID = MatrGruppe.ID" & " WHERE (((VareMatr.GruppeID)=" & VB6.GetItemData(cboGruppe, cboGruppe.SelectedIndex) & "));"
		End If
		
		'Datakontrollen bruker en select med alle felter i tabell1 og 2
		'Utnytter sammenbindingsfeltet GruppeID for sammenbindingen
		mGrid.Dock = Windows.Forms.DockStyle.Fill
		rsMatr = New ADODB.Recordset
		rsMatr.Open(strSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
		da = New OleDb.OleDbDataAdapter()
		ds = New DataSet()
		' OleDbDataAdapter.Fill copies the rows of the ADO recordset into a new DataTable named
		' "result", and the grid binds to that table.
		da.Fill(ds, rsMatr, "result")
		'Bind the DataGrid to the DataTable.
		mGrid.DataSource = ds.Tables("result")
	End Sub
	
	Private Sub cboGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGruppe.SelectedIndexChanged
		Call HentData()
	End Sub
	
	Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
		Dim frm As frm_MatTann2
		Select Case e.Tool.Key
			Case "Ny"
' UPGRADE_WARNING: El tipo del formulario se actualizó a frm_MatTann2. Haga clic aquí para obtener más información.
				frm = New frm_MatTann2
				frm.ID = 0
				frm.ShowDialog()
				Call HentData()
				txtID.Text = 0
				
			Case "Endre"
				If CDbl(txtID.Text) > 0 Then
' UPGRADE_WARNING: El tipo del formulario se actualizó a frm_MatTann2. Haga clic aquí para obtener más información.
					frm = New frm_MatTann2
					frm.ID = txtID.Text
					frm.ShowDialog()
					Call HentData()
				Else
					MsgBox("Velg post for endring.", MsgBoxStyle.Information)
				End If
				txtID.Text = 0
				
			Case "Slett"
				' Delete reuses the button handler, including its confirmation prompt and its
				' reset of txtID.
				cmdDelete_Click(cmdDelete, New System.EventArgs())
				
			Case "Skriv ut"
				mGridPrint.DocumentName = "Materialer"
				mGridPrint.PageHeaderCenter = "Materialer"
				mGridPrint.PageFooterLeft = Firm.Navn
				' This sets the footer for the first page only. mGridPrint_QueryPageSettings
				' updates it for each following page.
				mGridPrint.PageFooterRight = "Side " & mGridPrint.Page + 1
				mGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
				mGridPrint.Print()
				
			Case "Lukk"
				Me.Close()
		End Select
	End Sub

    Private Sub mGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mGrid.Click
        ' With several rows selected, txtID keeps the first cell of the last one. That cell is
        ' VareMatr.ID, the first column in HentData's SELECT.
        For Each SelecetedRow As Janus.Windows.GridEX.GridEXSelectedItem In mGrid.SelectedItems
            txtID.Text = SelecetedRow.GetRow.Cells(0).Value
        Next
    End Sub

    Private Sub mGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles mGrid.DoubleClick
        Dim frm As frm_MatTann2

        On Error Resume Next

        For Each SelecetedRow As Janus.Windows.GridEX.GridEXSelectedItem In mGrid.SelectedItems
            txtID.Text = SelecetedRow.GetRow.Cells(0).Value
        Next

        ' BNum is used here instead of CDbl. Errors are already suppressed in this handler.
        If BNum(txtID.Text) > 0 Then
' UPGRADE_WARNING: El tipo del formulario se actualizó a frm_MatTann2. Haga clic aquí para obtener más información.
            frm = New frm_MatTann2
            frm.ID = txtID.Text
            frm.ShowDialog()
            ' Clearing Err first means only a failure inside HentData triggers the message below.
            Err.Clear()
            Call HentData()
            If Err.Number <> 0 Then
                MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
                Err.Clear()
            End If
        End If
        txtID.Text = 0
    End Sub

	''' <summary>
	''' This runs before each page is printed, so each page's footer shows Page + 1.
	''' </summary>
	Private Sub mGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles mGridPrint.QueryPageSettings
		mGridPrint.PageFooterRight = "Side " & mGridPrint.Page + 1
	End Sub
End Class
