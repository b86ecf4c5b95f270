''' <summary>
''' Prints a job card for one TSkjema record, and TSkjemaID must be set before the report starts.
''' ReportStart fills header fields from TSkjema, attaches a customer subreport and binds the detail
''' section to Journal rows joined to their linked rows. Detail_Format switches between two field
''' pairs for each row, and the page footer shows the firm name and page number.
''' </summary>
Public Class rpt_ArbKort

	Public TSkjemaID as long

	Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

	End Sub

	Private Sub rpt_ArbKort_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
		Dim iDataSource as DataDynamics.ActiveReports.DataSources.OleDBDataSource = new DataDynamics.ActiveReports.DataSources.OleDBDataSource
		Prn.SettPrinter2(Me, "rptStandard", false)

		dim R as ADODB.Recordset
		R = New ADODB.Recordset
		R.Open("Select * From TSkjema Where ID=" & TSkjemaID , LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
		' The header fields are filled only when a matching record exists; otherwise they keep
		' their designer values.
		If R.EOF = false Then  
			Jobbnr.Text = BStr(R.Fields("Jobbnr").Value)
			Ferdig.Text = BStr(dFormat(R.Fields("Ferdig").Value))
			' Klokke is set only when Ut holds a date, shown in 24-hour form, such as 14:05.
			If IsDate(R.Fields("Ut").Value) Then Klokke.Text = BStr(Format(R.Fields("Ut").Value, "HH:mm"))
			PasRef.Text = BStr(R.Fields("PasNavn").Value)
		End If
		R.Close
		R=Nothing

		Dim SubRep as New rpt_Kundeinfo
		' The subreport gets the customer ID found from this TSkjemaID.
		SubRep.KID = Kunde.KundeIDAvTSkjemaID(TSkjemaID)
		SubReport1.Report = SubRep

		'Sett opp datasource
		iDataSource.ConnectionString = ConStr
		' Code 120000 rows come with their linked rows; codes 110000 and 112000 only when LinkID
		' is 0.
		' ADO names both VareNr (and Tekst) columns alike; the linked row's get the names its fields bind.
		iDataSource.SQL = "SELECT Journal.VareNr, Journal.Tekst, Journal_1.VareNr AS [Journal_1.VareNr], Journal_1.Tekst AS [Journal_1.Tekst] " & _
						"FROM Journal LEFT JOIN Journal AS Journal_1 ON Journal.ID = Journal_1.LinkID " & _
						"WHERE (((Journal.TSkjemaID)=" & TSkjemaID & ") " & _
						"AND ((Journal.Kode)=" & oKodeArbeid & ")) " & _
						"OR (((Journal.TSkjemaID)=" & TSkjemaID & ") " & _
						"AND ((Journal.Kode)=" & oKodeVare & " Or (Journal.Kode)=" & oKodeTillegg & ") " & _
						"AND ((Journal.LinkID)=0));"
		Me.DataSource = iDataSource
	End Sub

	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		' Both branches set all four controls, so no visibility carries over from the previous
		' detail row.
		If Len(Tekst2.Text) = 0 Then
			Utfort1.Visible = True
			Dato1.Visible = True
			Utfort2.Visible = False
			Dato2.Visible = False
		Else
			Utfort1.Visible = False
			Dato1.Visible = False
			Utfort2.Visible = True
			Dato2.Visible = True
		End If
	End Sub

	Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
		Firma.Text = Firm.Navn
    	Sidenr.Text = "Side : " & PageNumber
	End Sub

End Class
