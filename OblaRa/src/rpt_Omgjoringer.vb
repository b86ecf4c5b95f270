' Builds a per-customer report of journal entries with code 4000 in the period Fra to Til, and of
' how many have an Omgjoring in Avvik. ReportStart opens a list of customers ordered by firm name.
' Each Detail pass shows the current customer, runs two count queries for it, adds them to running
' totals and moves to the next customer. ReportFooter prints the totals, and ReportEnd closes both
' recordsets. Fra and Til must be set before the report starts, because every query uses them.
Imports System.Math
Imports OblaRa.mod_Main
Public Class rpt_Omgjoringer


    ''' <summary>
    ''' Both ends are inclusive, because the queries compare with Between.
    ''' </summary>
    Public Fra As Date
    Public Til As Date

    Dim rsKunde As ADODB.Recordset
    Dim rsLinje As ADODB.Recordset

    ''' <summary>
    ''' Running totals over all detail rows. They are reset in ReportStart and printed in
    ''' ReportFooter.
    ''' </summary>
    Dim SumSkjema As Long
    Dim SumAvvik As Long

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub rpt_Omgjoringer_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' Lets the second Close still run when the first one fails, for example when a recordset
        ' was never opened.
        On Error Resume Next
        rsKunde.Close()
        rsLinje.Close()
    End Sub

    Private Sub rpt_Omgjoringer_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        On Error GoTo Err_
        Prn.SettPrinter2(Me, "rptStandard", False)
        SumSkjema = 0
        SumAvvik = 0
        lblHeader.Text = "Omgjringer pr. kunde i perioden " & Fra & " - " & Til

        rsKunde = New ADODB.Recordset
        ' Count skips nulls, so left-join rows with no Avvik match add nothing. HAVING keeps only
        ' customers with at least one non-null Omgjoring among their undeleted code-4000 entries
        ' in the period.
        rsKunde.Open("SELECT Kontakt.ID, Kontakt.Firma " & _
        "FROM (Kontakt LEFT JOIN Journal ON Kontakt.ID = Journal.KID) LEFT JOIN Avvik ON Journal.TSkjemaID = Avvik.TSkjemaID " & _
        "WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.Kode)=4000) AND ((Journal.Slettet)=0)) " & _
        "GROUP BY Kontakt.ID, Kontakt.Firma Having (((Count(Avvik.Omgjoring)) > 0)) " & _
        "ORDER BY Kontakt.Firma;", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        On Error GoTo Err_

        ' Each pass uses up one customer row and advances at the end with MoveNext.
        If rsKunde.EOF = False Then
            txtArb.Text = 0
            txtKunde.Text = BStr(rsKunde.Fields("Firma").Value)

            rsLinje = New ADODB.Recordset
            rsLinje.Open("SELECT Count(Journal.TSkjemaID) AS CountOfTSkjemaID " & _
            "From Journal WHERE (((Journal.Kode)=4000) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.KID)=" & rsKunde.Fields("ID").Value & ") AND ((Journal.Slettet)=0));", _
            LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF = False Then
                txtArb.Text = Format(BNum(rsLinje.Fields("CountOfTSkjemaID").Value), "Fixed")
            Else
                txtArb.Text = Format(0, "Fixed")
            End If
            ' The formatted text is turned back into a number when it is added to the Long total.
            SumSkjema = SumSkjema + txtArb.Text
            rsLinje.Close()

            rsLinje = New ADODB.Recordset
            rsLinje.Open("SELECT Count(Avvik.Omgjoring) AS CountOfOmgjoring " & _
            "FROM Journal LEFT JOIN Avvik ON Journal.TSkjemaID = Avvik.TSkjemaID " & _
            "WHERE (((Journal.Kode)=4000) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND ((Journal.KID)=" & rsKunde.Fields("ID").Value & ") AND ((Journal.Slettet)=0));", _
            LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF = False Then
                txtOmg.Text = Format(BNum(rsLinje.Fields("CountOfOmgjoring").Value), "Fixed")
            Else
                txtOmg.Text = Format(0, "Fixed")
            End If

            SumAvvik = SumAvvik + txtOmg.Text
            rsLinje.Close()
            If txtOmg.Text > 0 Then
                ' Percentage of entries with an Omgjoring. For example, 3 of 20 gives (100 / 20) *
                ' 3 = 15.00. It is only set when the count is above zero.
                txtOmgPro.Text = Format((100 / txtArb.Text) * txtOmg.Text, "Fixed")
            End If

            rsKunde.MoveNext()
        End If
        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        SideNr.Text = "Side " & Me.PageNumber

    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        ' The "Fixed" format shows two decimals, so the whole-number totals print like 42.00.
        txtTotArb.Text = Format(SumSkjema, "Fixed")
        txtTotOmg.Text = Format(SumAvvik, "Fixed")
    End Sub

End Class
