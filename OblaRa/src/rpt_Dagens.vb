''' <summary>
''' Prints the bookings for one date, one detail row per booking. ReportStart shows the date, sets
''' up the printer and opens a recordset of that date's Timebok rows, sorted by start time. Each
''' Detail_Format call copies the current record into the text boxes and advances. ReportEnd closes
''' the recordset.
''' </summary>
Public Class rpt_Dagens
    ''' <summary>
    ''' Must be set before the report starts, since it feeds both the date label and the query
    ''' filter.
    ''' </summary>
    Public Dato As Date
#Region "Dataobjekter"
    Dim rs As ADODB.Recordset
#End Region

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub PageHeader_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader.Format

    End Sub

    Private Sub rpt_Dagens_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd

        ' Errors are ignored, so ending the report still works if the recordset never opened.
        On Error Resume Next
        rs.Close()

    End Sub

    Private Sub rpt_Dagens_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        On Error GoTo ErrorHandler

        txtDato.Text = dFormat(Dato)

        Prn.SettPrinter2(Me, "rptStandard", False)

        rs = New ADODB.Recordset
        ' The LEFT JOINs keep bookings that have no linked TSkjema or Kontakt row, and those
        ' columns then come back null.
        rs.Open("SELECT Timebok.ID, Timebok.Dato, Timebok.Fra, TSkjema.JobbNr, TSkjema.PasNr, " & _
                "TSkjema.PasNavn, Kontakt.Firma " & _
                "FROM (Timebok LEFT JOIN TSkjema ON Timebok.TSkjemaID = TSkjema.ID) " & _
                "LEFT JOIN Kontakt ON Timebok.KID = Kontakt.ID " & _
                "Where (((Timebok.Dato) = " & sqlDato(Dato) & ")) " & _
                "ORDER BY Timebok.Fra;", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        On Error GoTo ErrorHandler
        ' After the last record, the text boxes keep whatever they last showed.
        If Not rs.EOF Then
            txtTid.Text = Format(rs("Fra").Value, "HH:mm")
            txtJobbnr.Text = BStr(rs("Jobbnr").Value)
            txtPasNr.Text = BStr(rs("PasNr").Value)
            txtPasNavn.Text = BStr(rs("PasNavn").Value)
            txtNavn.Text = BStr(rs("Firma").Value)
            rs.MoveNext()
        End If
Exit Sub
ErrorHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub PageFooter_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter.Format
        SideNr.Text = "Side " & PageNumber
        txtFirma.Text = BStr(Firm.Navn)
    End Sub

End Class
