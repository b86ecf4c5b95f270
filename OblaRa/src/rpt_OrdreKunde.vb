''' <summary>
''' Orders per customer: every order registered (Innmeldt) from Fra to Til, both days whole, under
''' a heading per customer, with each customer's count and sum and the period's total. Fra and Til
''' must be set before the report runs. Unbound: ReportStart opens the orders, Detail walks them.
''' </summary>
Public Class rpt_OrdreKunde
    Public Fra As Date
    Public Til As Date

    Private rs As ADODB.Recordset
    ''' <summary>What the next Detail pass prints: 0 a customer heading, 1 an order, 2 the customer's sum.</summary>
    Private Linje As Integer
    Private KundeAnt, TotAnt As Integer
    Private KundeSum, TotSum As Double

    Private Sub rpt_OrdreKunde_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim Cmd As New ADODB.Command
        Prn.SettPrinter2(Me, "rptStandard", False)
        lblHeader.Text = "Nota pr. kunde i perioden " & dFormat(Fra) & " - " & dFormat(Til)
        Cmd.ActiveConnection = LabCon
        Cmd.CommandText = "SELECT TSkjema.KID, Kontakt.KundeNr, TSkjema.JobbNr, TSkjema.Innmeldt, TSkjema.Ferdig, TSkjema.PasNavn, OrdreStatus.Status, TSkjema.Sum " & _
            "FROM TSkjema INNER JOIN Kontakt ON TSkjema.KID = Kontakt.ID LEFT JOIN OrdreStatus ON TSkjema.StatusID = OrdreStatus.StatusID " & _
            "WHERE TSkjema.Innmeldt >= ? AND TSkjema.Innmeldt < ? ORDER BY COALESCE(NULLIF(Kontakt.Firma, ''), Kontakt.ENavn), TSkjema.KID, TSkjema.JobbNr"
        ' Til is taken whole: up to the start of the day after it.
        Cmd.Parameters.Append(Cmd.CreateParameter("Fra", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, 8, Fra.Date))
        Cmd.Parameters.Append(Cmd.CreateParameter("Til", ADODB.DataTypeEnum.adDate, ADODB.ParameterDirectionEnum.adParamInput, 8, Til.Date.AddDays(1)))
        rs = New ADODB.Recordset
        rs.Open(Cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Linje = 0 : KundeAnt = 0 : KundeSum = 0 : TotAnt = 0 : TotSum = 0
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim KID As Long
        txtKunde.Visible = (Linje = 0)
        For Each c As DataDynamics.ActiveReports.ARControl In New DataDynamics.ActiveReports.ARControl() {txtJobbNr, txtInnmeldt, txtFerdig, txtPasNavn, txtStatus, txtSum}
            c.Visible = (Linje = 1)
        Next
        txtKundeAnt.Visible = (Linje = 2)
        txtKundeSum.Visible = (Linje = 2)
        If rs.EOF And Linje = 0 Then
            ' No orders in the period: the one Detail pass says so.
            txtKunde.Text = "Ingen ordrer i perioden"
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Or DataDynamics.ActiveReports.LayoutAction.NextRecord
            Exit Sub
        End If
        Select Case Linje
            Case 0
                KID = rs.Fields("KID").Value
                txtKunde.Text = BStr(rs.Fields("KundeNr").Value) & "  " & Kunde.KundeNavnAvID(KID)
                Linje = 1
            Case 1
                KID = rs.Fields("KID").Value
                txtJobbNr.Text = BStr(rs.Fields("JobbNr").Value)
                txtInnmeldt.Text = dFormat(rs.Fields("Innmeldt").Value)
                txtFerdig.Text = dFormat(rs.Fields("Ferdig").Value)
                txtPasNavn.Text = BStr(rs.Fields("PasNavn").Value)
                txtStatus.Text = BStr(rs.Fields("Status").Value)
                txtSum.Text = Format(BNum(rs.Fields("Sum").Value), "#,##0.00")
                KundeAnt += 1
                KundeSum += BNum(rs.Fields("Sum").Value)
                rs.MoveNext()
                If rs.EOF Then
                    Linje = 2
                ElseIf rs.Fields("KID").Value <> KID Then
                    Linje = 2
                End If
            Case 2
                txtKundeAnt.Text = "Sum " & KundeAnt & " ordre(r)"
                txtKundeSum.Text = Format(KundeSum, "#,##0.00")
                TotAnt += KundeAnt
                TotSum += KundeSum
                KundeAnt = 0
                KundeSum = 0
                Linje = 0
        End Select
        ' Leaving out NextRecord makes the engine format Detail again for the next line; the
        ' report ends after the last customer's sum.
        If rs.EOF And Linje = 0 Then
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Or DataDynamics.ActiveReports.LayoutAction.NextRecord
        Else
            LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection
        End If
    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        txtTotAnt.Text = "Totalt " & TotAnt & " ordre(r)"
        txtTotSum.Text = Format(TotSum, "#,##0.00")
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        Sidenr.Text = "Side " & PageNumber
    End Sub

End Class
