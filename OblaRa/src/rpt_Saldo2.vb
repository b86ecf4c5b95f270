' Produces a per-contact report for the period Fra to Til, optionally limited to one WID. Fra, Til
' and WID must be set before the report starts. ReportStart sets the printer and period header,
' then opens a recordset of contacts whose summed Journal.Hon in the period is nonzero.
' Detail_Format consumes one row per pass and advances the recordset itself, and ReportEnd closes
' it.
Imports ADODB

Public Class rpt_Saldo2
    Public Fra As Date
    Public Til As Date
    Public WID As Long

    Private rs As Recordset

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format
        txtFirma.Text = Firm.Navn
        Sidenr.Text = "Side " & PageNumber
    End Sub

    Private Sub rpt_Saldo2_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        '^sette printer
        Prn.SettPrinter2(Me, "rptStandard", False)

        ''Print period
        If WID = 0 Then
            txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til)
        Else
            txtPeriode.Text = dFormat(Fra) & " - " & dFormat(Til) & " (" & Wkr.NavnAvID(WID) & ")"
        End If

        rs = New Recordset
        ' WID 0 takes every journal row with WID >= 0, while any other value takes only rows with
        ' that WID. BETWEEN includes both end dates.
        If WID = 0 Then
            rs.Open("SELECT Kontakt.ID, Kontakt.Firma, Sum(Journal.Hon) AS SumOfHon " & _
            "FROM Kontakt INNER JOIN Journal ON Kontakt.ID = Journal.KID " & _
            "WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.WID)>=0)) " & _
            "GROUP BY Kontakt.ID, Kontakt.Firma " & _
            "Having (((Sum(Journal.Hon)) <> 0)) " & _
            "ORDER BY Kontakt.Firma;", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Else
            rs.Open("SELECT Kontakt.ID, Kontakt.Firma, Sum(Journal.Hon) AS SumOfHon " & _
            "FROM Kontakt INNER JOIN Journal ON Kontakt.ID = Journal.KID " & _
            "WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.WID)=" & WID & ")) " & _
            "GROUP BY Kontakt.ID, Kontakt.Firma " & _
            "Having (((Sum(Journal.Hon)) <> 0)) " & _
            "ORDER BY Kontakt.Firma;", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        End If

    End Sub
    Private Sub rpt_Saldo2_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The check lets ReportEnd run even if the open failed or the recordset is already closed.
        If rs IsNot Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then
            rs.Close()
        End If
        rs = Nothing
    End Sub
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim KID As Long
        ' With an empty recordset nothing is filled in.
        If Not rs.EOF Then
            KID = rs!ID
            txtNavn.Text = BStr(rs!Firma)
            ' All three amounts come from Jr lookups by contact and period, not from SumOfHon.
            txtIB.Text = Format(Jr.IOrdre(KID, Fra, Til), "Currency")
            txtBev.Text = Format(Jr.Fakturert(KID, Fra, Til), "Currency")
            txtUB.Text = Format(Jr.Innbet(KID, Fra, Til), "Currency")

            rs.MoveNext()

            ' Leaving out NextRecord while rows remain makes the detail section format again for
            ' the next recordset row, and only the last row adds it.
            If Not rs.EOF Then
                LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection
            Else
                LayoutAction = DataDynamics.ActiveReports.LayoutAction.MoveLayout Or DataDynamics.ActiveReports.LayoutAction.PrintSection Or DataDynamics.ActiveReports.LayoutAction.NextRecord
            End If
        End If
    End Sub


End Class
