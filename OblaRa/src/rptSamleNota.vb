''' <summary>
''' The specification of a collective invoice: every order on invoice FaktID (its SamleFaktura
''' rows) with its product lines (Journal Kode 110000) and sum, and the sum of all, before VAT.
''' FaktID must be set before the report runs. Unbound: ReportStart opens the lines, Detail walks
''' them.
''' </summary>
Public Class rptSamleNota
    Public FaktID As Long

    Private rs As ADODB.Recordset
    ''' <summary>What the next Detail pass prints: 0 an order heading, 1 a product line, 2 the order's sum.</summary>
    Private Linje As Integer
    Private OrdreSum, TotSum As Double

    Private Sub rptSamleNota_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim F As ADODB.Recordset
        Prn.SettPrinter2(Me, "rptFaktura", False)
        F = rsAvID("Select Nr, Dato, KID From Faktura Where ID=?", FaktID)
        If Not F.EOF Then
            lblHeader.Text = "Spesifikasjon til faktura nr. " & BStr(F.Fields("Nr").Value)
            txtFaktDato.Text = "Fakturadato: " & dFormat(F.Fields("Dato").Value)
            txtKunde.Text = Kunde.KundeNavnAvID(BNum(F.Fields("KID").Value))
        End If
        F.Close()
        rs = rsAvID("SELECT TSkjema.ID, TSkjema.JobbNr, TSkjema.PasNavn, TSkjema.Ferdig, Journal.VareNr, Journal.Tekst, Journal.Ant, Journal.Pris, Journal.Rabatt, Journal.Hon " & _
            "FROM SamleFaktura INNER JOIN TSkjema ON SamleFaktura.OrdreID = TSkjema.ID INNER JOIN Journal ON Journal.TSkjemaID = TSkjema.ID " & _
            "WHERE SamleFaktura.FaktID = ? AND Journal.Kode = 110000 AND Journal.Slettet = 0 ORDER BY TSkjema.JobbNr, Journal.ID", FaktID)
        Linje = 0 : OrdreSum = 0 : TotSum = 0
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim ID As Long
        txtOrdre.Visible = (Linje = 0)
        For Each c As DataDynamics.ActiveReports.ARControl In New DataDynamics.ActiveReports.ARControl() {txtVareNr, txtTekst, txtAnt, txtPris, txtRabatt, txtHon}
            c.Visible = (Linje = 1)
        Next
        txtOrdreTekst.Visible = (Linje = 2)
        txtOrdreSum.Visible = (Linje = 2)
        If rs.EOF And Linje = 0 Then
            ' An invoice without order lines: the one Detail pass says so.
            txtOrdre.Text = "Ingen ordrelinjer på fakturaen"
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Or DataDynamics.ActiveReports.LayoutAction.NextRecord
            Exit Sub
        End If
        Select Case Linje
            Case 0
                txtOrdre.Text = "Ordre " & BStr(rs.Fields("JobbNr").Value) & "   Pasient: " & BStr(rs.Fields("PasNavn").Value) & "   Ferdig: " & dFormat(rs.Fields("Ferdig").Value)
                Linje = 1
            Case 1
                ID = rs.Fields("ID").Value
                txtVareNr.Text = BStr(rs.Fields("VareNr").Value)
                txtTekst.Text = BStr(rs.Fields("Tekst").Value)
                txtAnt.Text = Format(BNum(rs.Fields("Ant").Value), "0.##")
                txtPris.Text = Format(BNum(rs.Fields("Pris").Value), "#,##0.00")
                ' A discount of zero or less leaves the column empty.
                txtRabatt.Text = IIf(BNum(rs.Fields("Rabatt").Value) > 0, Format(BNum(rs.Fields("Rabatt").Value), "0.##"), "")
                txtHon.Text = Format(BNum(rs.Fields("Hon").Value), "#,##0.00")
                OrdreSum += BNum(rs.Fields("Hon").Value)
                txtOrdreTekst.Text = "Sum ordre " & BStr(rs.Fields("JobbNr").Value)
                rs.MoveNext()
                If rs.EOF Then
                    Linje = 2
                ElseIf rs.Fields("ID").Value <> ID Then
                    Linje = 2
                End If
            Case 2
                txtOrdreSum.Text = Format(OrdreSum, "#,##0.00")
                TotSum += OrdreSum
                OrdreSum = 0
                Linje = 0
        End Select
        ' Leaving out NextRecord makes the engine format Detail again for the next line; the
        ' report ends after the last order's sum.
        If rs.EOF And Linje = 0 Then
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Or DataDynamics.ActiveReports.LayoutAction.NextRecord
        Else
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection
        End If
    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        txtTotTekst.Text = "Sum alle ordrer eks. mva"
        txtTotSum.Text = Format(TotSum, "#,##0.00")
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        Sidenr.Text = "Side " & PageNumber
    End Sub

End Class
