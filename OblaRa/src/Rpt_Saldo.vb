' Builds a per-customer balance report for a date range. ReportStart sets the period caption and
' opens a recordset of customers whose Journal.Hon sum in the range is nonzero, optionally limited
' to one WID. Detail_Format fills one row per record from Jr totals and advances the recordset
' itself.
Imports ADODB
Public Class rpt_Saldo

    ''' <summary>
    ''' Fra, Til and WID must be set before the report starts; WID 0 means no single-WID filter.
    ''' </summary>
    Public Fra As Date
    Public Til As Date
    Public WID As Long

    Dim rs As ADODB.Recordset
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        ' Guards against an empty recordset.
        If rs.EOF Then Exit Sub
        Dim KID As Long = rs!ID
        txtNavn.Text = BStr(rs!Firma)
        txtSolgt.Text = Format(Jr.IOrdre(KID, Fra, Til), "Currency")
        txtFakturert.Text = Format(Jr.Fakturert(KID, Fra, Til), "Currency")
        txtInnbet.Text = Format(Jr.Innbet(KID, Fra, Til), "Currency")
        txtKontant.Text = Format(Jr.Kontant(KID, Fra, Til), "Currency")
        ' Saldo gets only the customer ID, so it is not limited to Fra–Til.
        txtSaldo.Text = Format(Jr.Saldo(KID), "Currency")
        rs.MoveNext()
        ' While rows remain, NextRecord is left out so this detail section prints again for the
        ' next record; the last record adds NextRecord.
        If Not rs.EOF Then Me.LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Else Me.LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.NextRecord Or DataDynamics.ActiveReports.LayoutAction.PrintSection
    End Sub
    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        txtFirma.Text = Firm.Navn
        Sidenr.Text = "Side " & PageNumber
    End Sub
    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format

    End Sub
    Private Sub rpt_Saldo_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        Prn.SettPrinter2(Me, "rptStandard", False)
        If WID = 0 Then
            txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til)
        Else
            txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til) & " (" & Wkr.NavnAvID(WID) & ")"
        End If
        rs = New ADODB.Recordset
        ' With WID 0, journal rows with any WID of zero or more are summed.
        If WID = 0 Then
            rs.Open("SELECT Kontakt.ID, Kontakt.Firma, Sum(Journal.Hon) AS SumOfHon FROM Kontakt INNER JOIN Journal ON Kontakt.ID = Journal.KID WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.WID)>=0)) GROUP BY Kontakt.ID, Kontakt.Firma Having (((Sum(Journal.Hon)) <> 0)) ORDER BY Kontakt.Firma;", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Else
            rs.Open("SELECT Kontakt.ID, Kontakt.Firma, Sum(Journal.Hon) AS SumOfHon FROM Kontakt INNER JOIN Journal ON Kontakt.ID = Journal.KID WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.WID)=" & WID & ")) GROUP BY Kontakt.ID, Kontakt.Firma Having (((Sum(Journal.Hon)) <> 0)) ORDER BY Kontakt.Firma;", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        End If
    End Sub
End Class
