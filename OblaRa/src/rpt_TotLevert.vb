''' <summary>
''' Builds a report of each customer's summed Journal.Hon for journal rows dated between Fra and
''' Til, with codes 110000 or 120000, that are not deleted, split into delivered (all rows),
''' invoiced (Fakturert nonzero) and not invoiced (Fakturert zero). ReportStart opens one customer
''' recordset, and each Detail format reads the current customer, runs three sum queries through
''' rsLinje, shows them, adds them to the running totals and advances to the next customer.
''' ReportFooter prints those totals, and ReportEnd closes both recordsets. Fra and Til must be set
''' before the report starts because the header and every query read them.
''' </summary>
Public Class rpt_TotLevert
    Public Fra As Date
    Public Til As Date
    Private rsKunde As ADODB.Recordset
    Private rsLinje As ADODB.Recordset

    Private TotLev As Double
    Private TotInnb As Double
    Private TotFakt As Double
    Private TotIFakt As Double


    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub rpt_TotLevert_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        ' Errors are ignored here so that closing rsLinje, which Detail_Format has already closed,
        ' or a recordset that never opened does not interrupt the end of the report.
        On Error Resume Next

        rsKunde.Close()
        rsLinje.Close()
    End Sub

    Private Sub rpt_TotLevert_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        On Error GoTo ErrRutine

        Prn.SettPrinter2(Me, "rptStandard")
        lblHeader.Text = "Total leveranse pr. kunde i perioden " & Fra & " - " & Til
        'Åpne kunder

        rsKunde = New ADODB.Recordset
        ' The WHERE conditions on Journal columns drop customers with no matching journal rows
        ' despite the LEFT JOIN, and GROUP BY gives one row per customer, sorted by company name.
        rsKunde.Open("SELECT Kontakt.ID, Kontakt.Firma " & _
                 "FROM Kontakt LEFT JOIN Journal ON Kontakt.ID = Journal.KID " & _
        "WHERE (((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & ") AND " & _
        "((Journal.Kode)=110000 Or (Journal.Kode)=120000) AND ((Journal.Slettet)=0)) GROUP BY Kontakt.ID, Kontakt.Firma ORDER BY Kontakt.Firma;", _
          LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        Exit Sub
ErrRutine:

        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()



    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        On Error GoTo ErrRutine

        Dim kLev As Double
        Dim kFakt As Double
        Dim kIFakt As Double

        If rsKunde.EOF = False Then

            ' The fields are zeroed first so that a query failing before its field is set shows 0
            ' rather than the previous customer's figure.
            txtLev.Text = 0
            txtFakt.Text = 0
            txtIFakt.Text = 0

            txtKunde.Text = BStr(rsKunde.Fields("Firma").Value)


            'Levert
            rsLinje = New ADODB.Recordset
            ' A Sum query with no matching rows still returns one row holding Null, so the EOF
            ' branch is only a fallback and BNum receives that value.
            rsLinje.Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal " & _
            "WHERE (((Journal.KID)=" & CLng(rsKunde.Fields("ID").Value) & ") AND ((Journal.Kode)=110000 Or (Journal.Kode)=120000) AND ((Journal.Slettet)=0) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & "));", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF = False Then
                txtLev.Text = Format(BNum(rsLinje.Fields("SumOfHon").Value), "Fixed")
            Else
                txtLev.Text = "0,00"
            End If
            ' The total is read back from the formatted text, so the two-decimal rounded figure is
            ' what gets accumulated, for example 10.456 is shown as 10.46 and 10.46 is added.
            kLev = txtLev.Text
            rsLinje.Close()

            'Fakturert
            rsLinje = New ADODB.Recordset
            ' Same filter as the delivered query, limited to rows with Fakturert nonzero.
            rsLinje.Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal " & _
            "WHERE (((Journal.KID)=" & CLng(rsKunde.Fields("ID").Value) & ") AND ((Journal.Kode)=110000 Or (Journal.Kode)=120000) AND ((Journal.Slettet)=0) AND ((Journal.Fakturert)<>0) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & "));", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF = False Then
                txtFakt.Text = Format(BNum(rsLinje.Fields("SumOfHon").Value), "Fixed")
            Else
                txtFakt.Text = "0,00"
            End If
            kFakt = txtFakt.Text
            rsLinje.Close()

            'Ikke fakt.
            rsLinje = New ADODB.Recordset
            ' Fakturert equal to zero is the complement of the invoiced query, so these two sums
            ' split the delivered rows between them.
            rsLinje.Open("SELECT Sum(Journal.Hon) AS SumOfHon From Journal " & _
            "WHERE (((Journal.KID)=" & CLng(rsKunde.Fields("ID").Value) & ") AND ((Journal.Kode)=110000 Or (Journal.Kode)=120000) AND ((Journal.Slettet)=0) AND ((Journal.Fakturert)=0) AND ((Journal.Dato) Between " & sqlDato(Fra) & " And " & sqlDato(Til) & "));", LabCon, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rsLinje.EOF = False Then
                txtIFakt.Text = Format(BNum(rsLinje.Fields("SumOfHon").Value), "Fixed")
            Else
                txtIFakt.Text = "0,00"
            End If
            kIFakt = txtIFakt.Text
            rsLinje.Close()


            ' The cursor moves before the totals are added, so the next Detail format works on the
            ' next customer.
            rsKunde.MoveNext()


            TotLev += kLev
            TotFakt += kFakt
            TotIFakt += kIFakt


            kLev = 0
            kFakt = 0
            kIFakt = 0


        End If

        Exit Sub
ErrRutine:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()

    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        Firma.Text = Firm.Navn
        Sidenr.Text = "Side " & PageNumber

    End Sub

    Private Sub ReportFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportFooter.Format
        ' The grand totals are sums of the rounded per-customer figures.
        txtTotLev.Text = Format(TotLev, "Fixed")
        txtTotFakt.Text = Format(TotFakt, "Fixed")
        txtTotIFakt.Text = Format(TotIFakt, "Fixed")
    End Sub
End Class
