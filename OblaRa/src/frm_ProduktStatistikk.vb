' Builds a product sales report: the form fills product and customer pickers from the Vare and
' Kontakt tables, and the search sums Journal quantity (Ant) and amount (Hon) per product for a
' date range, a customer-number range and an optional product-number range. The product pickers
' push their chosen ID, name and number into text boxes through ValueChanged, and the search reads
' those boxes, so a product must be picked before a range search. Results land in pGrid, which the
' toolbar prints and the export button writes to an Excel file.
Imports System.IO
Imports Janus.Windows.GridEX.Export

Public Class frm_ProduktStatistikk

	Private Sub frm_ProduktStatistikk_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		pGrid.Dock = DockStyle.Fill

		HentData()

	End Sub

	Private Sub HentData()

		' The default period is the whole current year in dd.MM.yyyy form, from 01.01 to 31.12 of
		' today's year; cmdClear resets the dates to the same values.
		cboFra.Value = "01." & "01." & Year(System.DateTime.Today)

		cboTil.Value = "31." & "12." & Year(System.DateTime.Today)

		Dim dt As Data.DataTable
		Dim r As Data.DataRow
		Dim c As Data.DataColumn

		Dim rsVare As New ADODB.Recordset
		
		rsVare.Open("Select * From Vare Order By VareNr, Tekst", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		dt = New Data.DataTable("Kontouskrift")

		'lag tabellstruktur
		c = New Data.DataColumn("ID", GetType(Long))
		dt.Columns.Add(c)
		c = New Data.DataColumn("VareNr", GetType(String))
		dt.Columns.Add(c)
		c = New Data.DataColumn("Tekst", GetType(String))
		dt.Columns.Add(c)

		' This row has ID 0 and goes first, so index 0 of both product pickers means no product
		' limit, which cmdSearch tests for.
		r = dt.NewRow

		'Kommentar Top
		r.Item("ID") = 0
		r.Item("VareNr") = "<Alle>"
		r.Item("Tekst") = ""
		dt.Rows.Add(r)

		rsVare.Close()
		rsVare = New ADODB.Recordset
		rsVare.Open("Select * From Vare Order By VareNr, Tekst", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		'data
		Do While Not rsVare.EOF
			r = dt.NewRow
			r("ID") = rsVare.Fields("ID").Value
			r("VareNr") = BStr(rsVare.Fields("VareNr").Value)
			r("Tekst") = BStr(rsVare.Fields("Tekst").Value)

			dt.Rows.Add(r)

			rsVare.MoveNext()
		Loop

		' Both pickers bind the same table, so their lists are identical.
		cboVFra.DataSource = dt
		cboVFra.SelectedIndex = 0
		cboVTil.DataSource = dt
		cboVTil.SelectedIndex = 0

		'populer comboen
		cboFraKunde.Items.Clear()
		cboTilkunde.Items.Clear()

		''Kundene i Kartoteket
		rsVare.Close()
		rsVare = New ADODB.Recordset
		rsVare.Open("Select ID, KundeNr, Firma From Kontakt Order By KundeNr", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		If rsVare.EOF = False Then

			Do While Not rsVare.EOF

				' Each customer item shows KundeNr and Firma but carries the Kontakt ID as its
				' value, which cmdSearch passes to the customer filter.
				cboFraKunde.Items.Add((BStr(rsVare.Fields("KundeNr").Value) & " " & (BStr(rsVare.Fields("Firma").Value))), rsVare.Fields("ID").Value)
				cboTilkunde.Items.Add((BStr(rsVare.Fields("KundeNr").Value) & " " & (BStr(rsVare.Fields("Firma").Value))), rsVare.Fields("ID").Value)

				rsVare.MoveNext()

			Loop

			' From picks the first and To the last customer in KundeNr order, so by default the
			' range covers every customer.
			cboFraKunde.SelectedIndex = 0

			cboTilkunde.SelectedIndex = cboTilkunde.Items.Count - 1

		End If

		rsVare.Close()

	End Sub

	''' <summary>
	''' Looks up the product text by ID with its own recordset and returns empty when no row
	''' matches, as for the ID 0 of the &lt;Alle&gt; row unless a product has that ID.
	''' </summary>
	Private Function VareNavn(ByVal ID As Long) As String

		VareNavn = ""

		Dim rs As New ADODB.Recordset

		rs.Open("Select ID,Tekst From Vare Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		If rs.EOF = False Then
			VareNavn = BStr(rs.Fields("Tekst").Value)
		Else
			VareNavn = ""
		End If

		rs.Close()

	End Function
	''' <summary>
	''' Same lookup as VareNavn but returns VareNr, which cmdSearch uses as a range bound.
	''' </summary>
	Private Function VareNr(ByVal ID As Long) As String

		VareNr = ""

		Dim rs As New ADODB.Recordset

		rs.Open("Select ID,VareNr From Vare Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		If rs.EOF = False Then
			VareNr = BStr(rs.Fields("VareNr").Value)
		Else
			VareNr = ""
		End If

		rs.Close()

	End Function

	''' <summary>
	''' Adds a customer filter with two positional ? placeholders, keeping journal lines whose
	''' contact's KundeNr lies between the KundeNr values of the two chosen contact IDs. It compares
	''' numbers, not IDs: choosing contact IDs 7 and 3 whose KundeNr are 100 and 250 selects
	''' contacts numbered 100 to 250, and a reversed pair gives no rows under BETWEEN.
	''' </summary>
	Private Function KundeFilter() As String
		Return " AND (Journal.KID IN (SELECT ID FROM Kontakt WHERE KundeNr BETWEEN (SELECT KundeNr FROM Kontakt WHERE ID=?) AND (SELECT KundeNr FROM Kontakt WHERE ID=?)))"
	End Function

	Private Sub cboVFra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVFra.ValueChanged

		' Copies the chosen product into the text boxes that cmdSearch reads; txtFraNr supplies
		' the lower VareNr bound.
		txtFraID.Text = cboVFra.Value

		txtFraNavn.Text = VareNavn(cboVFra.Value)
		txtFraNr.Text = VareNr(cboVFra.Value)

	End Sub
	Private Sub cboVTil_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVTil.ValueChanged

		txtTilID.Text = cboVTil.Value

		txtTilNavn.Text = VareNavn(cboVTil.Value)
		txtTilNr.Text = VareNr(cboVTil.Value)

	End Sub

	Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click

		cboFra.Value = "01." & "01." & Year(System.DateTime.Today)
		cboTil.Value = "31." & "12." & Year(System.DateTime.Today)

		Try
			' Any error while resetting the pickers is ignored, and the dates stay reset.
			cboVFra.SelectedIndex = 0
			cboVTil.SelectedIndex = 0

			cboFraKunde.SelectedIndex = 0
			cboTilkunde.SelectedIndex = cboTilkunde.Items.Count - 1
		Catch ex As Exception

		End Try

	End Sub

	Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click

		Dim SQL As String = ""

		Try
			' Product value 0 is the "<Alle>" row. When cboVTil is not 0 the VareNr range is
			' added, taken from txtFraNr and txtTilNr, which the ValueChanged handlers fill; with
			' only cboVFra set, products from txtFraNr on.
			If cboVFra.Value = 0 And cboVTil.Value = 0 Then

				' All four branches share the select, join, date filter and customer filter; they
				' differ only in the HAVING clause on VareNr, which applies after grouping.
				SQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, SUM(Journal.Ant) AS Antall, SUM(Journal.Hon) AS Beløp" & _
					" FROM Vare INNER JOIN" & _
					" Journal ON Vare.ID = Journal.VareID" & _
					" WHERE (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " AND " & sqlDato(cboTil.Value) & ")" & _
					KundeFilter() & _
					" GROUP BY Vare.ID, Vare.VareNr, Vare.Tekst" & _
					" ORDER BY Vare.VareNr, Vare.Tekst"

			ElseIf cboVFra.Value <> 0 And cboVTil.Value = 0 Then

				SQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, SUM(Journal.Ant) AS Antall, SUM(Journal.Hon) AS Beløp" & _
					" FROM Vare INNER JOIN" & _
					" Journal ON Vare.ID = Journal.VareID" & _
					" WHERE (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " AND " & sqlDato(cboTil.Value) & ")" & _
					KundeFilter() & _
					" GROUP BY Vare.ID, Vare.VareNr, Vare.Tekst" & _
					" HAVING (Vare.VareNr >= ?)" & _
					" ORDER BY Vare.VareNr, Vare.Tekst"

			ElseIf cboVFra.Value = 0 And cboVTil.Value <> 0 Then

				SQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, SUM(Journal.Ant) AS Antall, SUM(Journal.Hon) AS Beløp" & _
					" FROM Vare INNER JOIN" & _
					" Journal ON Vare.ID = Journal.VareID" & _
					" WHERE (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " AND " & sqlDato(cboTil.Value) & ")" & _
					KundeFilter() & _
					" GROUP BY Vare.ID, Vare.VareNr, Vare.Tekst" & _
					" HAVING (Vare.VareNr BETWEEN N'" & Replace(txtFraNr.Text, "'", "''") & "' AND N'" & Replace(txtTilNr.Text, "'", "''") & "')" & _
					" ORDER BY Vare.VareNr, Vare.Tekst"
			Else

				SQL = "SELECT Vare.ID, Vare.VareNr, Vare.Tekst, SUM(Journal.Ant) AS Antall, SUM(Journal.Hon) AS Beløp" & _
				" FROM Vare INNER JOIN" & _
				" Journal ON Vare.ID = Journal.VareID" & _
				" WHERE (Journal.Dato BETWEEN " & sqlDato(cboFra.Value) & " AND " & sqlDato(cboTil.Value) & ")" & _
				KundeFilter() & _
				" GROUP BY Vare.ID, Vare.VareNr, Vare.Tekst" & _
				" HAVING (Vare.VareNr BETWEEN N'" & Replace(txtFraNr.Text, "'", "''") & "' AND N'" & Replace(txtTilNr.Text, "'", "''") & "')" & _
				" ORDER BY Vare.VareNr, Vare.Tekst"

			End If

			Dim da As OleDb.OleDbDataAdapter
			Dim ds As DataSet

			Dim r As New ADODB.Recordset()

			Dim Cmd As New ADODB.Command
			Cmd.ActiveConnection = LabCon
			Cmd.CommandText = SQL
			' ADO binds ? placeholders by position, so the append order must follow their order in
			' the SQL: the two customer IDs from KundeFilter in WHERE, then the FraNr bound in
			' HAVING. The third parameter is appended only for the branch whose SQL has a third ?.
			Cmd.Parameters.Append(Cmd.CreateParameter("FraKunde", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, cboFraKunde.Items(cboFraKunde.SelectedIndex).Value))
			Cmd.Parameters.Append(Cmd.CreateParameter("TilKunde", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, cboTilkunde.Items(cboTilkunde.SelectedIndex).Value))
			If cboVFra.Value <> 0 And cboVTil.Value = 0 Then Cmd.Parameters.Append(Cmd.CreateParameter("FraNr", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 50, txtFraNr.Text))
			r.Open(Cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

			da = New OleDb.OleDbDataAdapter()
			ds = New DataSet()

			' Fill copies the ADO recordset rows into a new DataTable named result, which becomes
			' the grid's source.
			da.Fill(ds, r, "result")

			pGrid.DataSource = ds.Tables("result")


		Catch ex As Exception
			MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
		End Try

	End Sub

	Private Sub TBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
		Select Case e.Tool.Key
			Case "Lukk"
				Me.Close()
			Case "Skriv ut"
				pGridPrint.DocumentName = "Produktstatistikk"
				' The header shows the chosen period as formatted by dFormat.
				pGridPrint.PageHeaderCenter = "Produktstatistikk " & dFormat(cboFra.Value) & " - " & dFormat(cboTil.Value)
				pGridPrint.PageFooterLeft = Firm.Navn
				' & binds looser than +, so Page + 1 is computed before joining, giving Side 3
				' when Page is 2.
				pGridPrint.PageFooterRight = "Side " & pGridPrint.Page + 1
				pGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
				pGridPrint.Print()
		End Select

	End Sub

	Private Sub pGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles pGridPrint.QueryPageSettings
		' Raised before each page prints, so the footer number follows the page being printed.
		pGridPrint.PageFooterRight = "Side " & pGridPrint.Page + 1
	End Sub

	Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnExport.Click

		Dim grdExporter As New GridEXExporter
		Dim sfd As New SaveFileDialog

		Try


			sfd.Title = "Filnavn for Excel eksport"
			sfd.Filter = "Excel fil|*.xls*"
			sfd.FileName = "Produktstatistikk.xls"

			' The export runs only on OK with a non-empty file name.
			If sfd.ShowDialog() = DialogResult.OK AndAlso sfd.FileName <> "" Then

				grdExporter.GridEX = Me.pGrid
				grdExporter.ExportMode = Janus.Windows.GridEX.ExportMode.AllRows
				grdExporter.IncludeHeaders = True
				grdExporter.SheetName = "Produktstatistikk"

				' FileMode.Create overwrites an existing file; the Finally closes the stream even
				' when Export throws, and the outer Catch then shows the message.
				Dim fs As New IO.FileStream(sfd.FileName, IO.FileMode.Create)

				Try
					grdExporter.Export(fs)
				Finally
					fs.Close()
				End Try

			End If

		Catch ex As Exception
			MessageBox.Show(ex.Message, "", MessageBoxButtons.OK, MessageBoxIcon.Error)

		End Try

	End Sub
End Class
