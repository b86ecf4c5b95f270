Option Strict Off
Option Explicit On
Imports ADODB

''' <summary>
''' The invoice list (key "Fakturaliste"): the invoices and credit notes of table Faktura dated
''' F.o.m - T.o.m for the customer numbers Fra kunde - Til kunde; deleted ones (Slettet) are left out.
''' It opens on this year and all customers.
''' </summary>
Public Class frm_FakturaListe

    Private Sub frm_FakturaListe_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset
        ' Customers are read once, ordered by KundeNr, with a forward-only read-only cursor, since
        ' the list is only walked through.
        rs.Open("Select KundeNr, Firma From Kontakt Order By KundeNr", LabCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        Do While Not rs.EOF
            ' One item object goes into both combo boxes: its text is number and firm, its item
            ' data the KundeNr that KundeNr() reads back for the query.
            Dim Item As New VB6.ListBoxItem(rs.Fields("KundeNr").Value & " " & BStr(rs.Fields("Firma").Value), BNum(rs.Fields("KundeNr").Value))
            cboFraKunde.Items.Add(Item)
            cboTilKunde.Items.Add(Item)
            rs.MoveNext()
        Loop
        rs.Close()
        ' Because the list is sorted by KundeNr, picking the first entry in Fra and the last in
        ' Til spans every customer. An empty Kontakt table leaves both unselected.
        If cboFraKunde.Items.Count > 0 Then
            cboFraKunde.SelectedIndex = 0
            cboTilKunde.SelectedIndex = cboTilKunde.Items.Count - 1
        End If
        ' The date range opens as 1 January of this year through today.
        cboFra.Value = DateSerial(Year(Today), 1, 1)
        cboTil.Value = Today
        HentData()
    End Sub

    Private Function KundeNr(ByVal cbo As ComboBox) As Integer
        ' No selection gives customer number 0.
        If cbo.SelectedIndex < 0 Then Return 0
        Return VB6.GetItemData(cbo, cbo.SelectedIndex)
    End Function

    ''' <summary>
    ''' Lists the selection. T.o.m takes in the whole day: Dato is before the day after it.
    ''' </summary>
    Friend Sub HentData()
        Dim Cmd As New ADODB.Command
        Dim rs As New ADODB.Recordset
        Cmd.ActiveConnection = LabCon
        Cmd.CommandText = "SELECT Faktura.Nr, Kontakt.KundeNr, Kontakt.Firma, Faktura.Dato, Faktura.Forfall, Faktura.Hon, " & _
            "Faktura.RestBel, Faktura.Betalt, Faktura.Kredit FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID " & _
            "WHERE Faktura.Dato >= ? AND Faktura.Dato < ? AND Kontakt.KundeNr BETWEEN ? AND ? AND Faktura.Slettet = 0 " & _
            "ORDER BY Faktura.Nr"
        ' The four parameters fill the ? marks by position, so their append order must match the
        ' WHERE clause: Fra, Til, FraKunde, TilKunde.
        Cmd.Parameters.Append(Cmd.CreateParameter("Fra", DataTypeEnum.adDate, ParameterDirectionEnum.adParamInput, 8, cboFra.Value.Date))
        ' Passing the day after T.o.m keeps all of its times: T.o.m 31.03 gives Dato < 01.04, so
        ' an invoice at 31.03 14:00 is listed.
        Cmd.Parameters.Append(Cmd.CreateParameter("Til", DataTypeEnum.adDate, ParameterDirectionEnum.adParamInput, 8, cboTil.Value.Date.AddDays(1)))
        ' BETWEEN includes both ends, so choosing the same customer in both boxes lists just that
        ' customer.
        Cmd.Parameters.Append(Cmd.CreateParameter("FraKunde", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, KundeNr(cboFraKunde)))
        Cmd.Parameters.Append(Cmd.CreateParameter("TilKunde", DataTypeEnum.adInteger, ParameterDirectionEnum.adParamInput, 4, KundeNr(cboTilKunde)))
        rs.Open(Cmd, , CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Dim DataAdapt As New System.Data.OleDb.OleDbDataAdapter
        Dim ds As New DataSet
        ' The adapter copies the ADO recordset's rows into the DataTable "result", which the grid
        ' is then bound to.
        DataAdapt.Fill(ds, rs, "result")
        GridEX1.DataSource = ds.Tables("result")
    End Sub

    Private Sub cboHentUtvalg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboHentUtvalg.Click
        HentData()
    End Sub

    Private Sub tBar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles tBar.ToolClick
        Select Case e.Tool.Key
            Case "Skriv ut"
                GridPrint.DocumentName = "Fakturaliste"
                ' The page header shows the dates as they stand in the pickers.
                GridPrint.PageHeaderCenter = "Fakturaliste " & dFormat(cboFra.Value) & " - " & dFormat(cboTil.Value)
                GridPrint.PageFooterLeft = Firm.Navn
                GridPrint.DefaultPageSettings.Landscape = True
                ' A print failure is shown in a message box, and the form stays open.
                Try
                    GridPrint.Print()
                Catch ex As Exception
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                End Try
            Case "Lukk"
                Me.Close()
        End Select
    End Sub
End Class
