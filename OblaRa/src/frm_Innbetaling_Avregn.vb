''' <summary>
''' Lets the user offset the outstanding remainder of one invoice, given by the public field ID,
''' against another open invoice of the same contact, given by KID. Both fields must be set before
''' the form loads, because the Load handler calls HentData and HentData reads them. HentData fills
''' the grid with candidate invoices, and clicking a row copies its values into text boxes. OK then
''' reads txtID to find the second invoice and nets the two remainders in the database. LukkRs
''' closes both recordsets afterwards, whether or not the update succeeded.
''' </summary>
Public Class frm_Innbetaling_Avregn

    Public KID As Long
    Public ID As Long

    Private Sub frm_Innbetaling_Avregn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        HentData()
    End Sub
    Private Sub HentData()
        Dim mySQL As String
        Dim Rs As ADODB.Recordset
        Dim Column As DataColumn
        Dim Row As DataRow
        Dim mTable As DataTable
        ' The list shows only this contact's invoices whose Betalt, Slettet and Kredit are all 0,
        ' ordered by invoice number.
        mySQL = "SELECT Faktura.*, Kontakt.Firma FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID Where (((Faktura.KID) = " & KID & ") And ((Faktura.Betalt) = 0) And ((Faktura.Slettet) = 0) And ((Faktura.Kredit) = 0)) ORDER BY Faktura.Nr"
        mTable = New DataTable("Innbetalinger")
        ' The table's column order matters: iGrid_Click reads cells by position (0, 5 and 7),
        ' which match ID, Hon and KID here.
        Column = New DataColumn("ID", GetType(System.Int64))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Nr", GetType(System.Int32))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Firma", GetType(System.String))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Dato", GetType(System.String))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Forfall", GetType(System.String))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Hon", GetType(System.Double))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Restbel", GetType(System.Double))
        mTable.Columns.Add(Column)
        Column = New DataColumn("KID", GetType(System.Int64))
        mTable.Columns.Add(Column)
        Column = New DataColumn("Status", GetType(System.Int32))
        mTable.Columns.Add(Column)

        Rs = New ADODB.Recordset
        Rs.Open(mySQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While Rs.EOF = False
            ' The invoice being settled is left out, so it can never be offset against itself.
            If Not (Rs.Fields("ID").Value = ID) Then
                Row = mTable.NewRow
                ' Fields that are not numeric, including nulls, fall back to 0, while null dates
                ' are left unset.
                Row("ID") = IIf(IsNumeric(Rs.Fields("ID").Value), Rs.Fields("ID").Value, 0)
                Row("Nr") = IIf(IsNumeric(Rs.Fields("Nr").Value), Rs.Fields("Nr").Value, 0)
                Row("Firma") = IIf(IsDBNull(Rs.Fields("Firma").Value), "", Rs.Fields("Firma").Value)
                If Not IsDBNull(Rs.Fields("Dato").Value) Then Row("Dato") = dFormat(Rs.Fields("Dato").Value)
                If Not IsDBNull(Rs.Fields("Forfall").Value) Then Row("Forfall") = dFormat(Rs.Fields("Forfall").Value)
                Row("Hon") = IIf(IsNumeric(Rs.Fields("Hon").Value), Rs.Fields("Hon").Value, 0)
                Row("Restbel") = IIf(IsNumeric(Rs.Fields("Restbel").Value), Rs.Fields("Restbel").Value, 0)
                Row("KID") = IIf(IsNumeric(Rs.Fields("KID").Value), Rs.Fields("KID").Value, 0)
                Row("Status") = IIf(IsNumeric(Rs.Fields("Status").Value), Rs.Fields("Status").Value, 0)
                mTable.Rows.Add(Row)
            End If
            Rs.MoveNext()
        End While
        Rs.Close()
        iGrid.DataSource = mTable

        ' No row is preselected, so txtID stays empty until the user clicks, and OK does nothing
        ' until then.
        iGrid.SelectedItems.Clear()
    End Sub
    Private Sub iGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles iGrid.Click
        ' Any error while copying a cell is skipped, and the remaining assignments still run.
        On Error Resume Next
        ' If several rows are selected, the text boxes end up holding the last one.
        For Each Row As Janus.Windows.GridEX.GridEXSelectedItem In iGrid.SelectedItems
            txtID.Text = Row.GetRow.Cells(0).Value
            txtKID.Text = Row.GetRow.Cells(7).Value
            txtHon.Text = Row.GetRow.Cells(5).Value
        Next
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim mRs As ADODB.Recordset = Nothing
        Dim ERs As ADODB.Recordset = Nothing
        ' BNum(txtID) must be above 0; otherwise OK neither updates anything nor closes the form.
        If BNum(txtID.Text) > 0 Then
            Try
            mRs = New ADODB.Recordset
            mRs.Open("Select * From Faktura Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ERs = New ADODB.Recordset
            ERs.Open("Select * From Faktura Where ID=" & BNum(txtID.Text), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            If Not ERs.EOF And Not mRs.EOF Then
                ' x - (y * -1) is simply ERs.RestBel + mRs.RestBel. For example, 300 and -300 give
                ' 0, so both invoices are zeroed and marked paid.
                If ((ERs.Fields("RestBel").Value - (mRs.Fields("RestBel").Value * (-1))) = 0) Then
                    ERs.Fields("RestBel").Value = 0
                    ERs.Fields("Betalt").Value = 1
                    ERs.Update()
                    mRs.Fields("RestBel").Value = 0
                    mRs.Fields("Betalt").Value = 1
                    mRs.Update()
                ElseIf ((ERs.Fields("RestBel").Value - (mRs.Fields("RestBel").Value * (-1))) > 0) Then
                    With ERs.Fields("RestBel")
                        .Value = .Value + mRs.Fields("RestBel").Value
                    End With
                    ERs.Update()
                    mRs.Fields("RestBel").Value = 0
                    mRs.Fields("Betalt").Value = 1
                    mRs.Update()

                ElseIf ((ERs.Fields("RestBel").Value - (mRs.Fields("RestBel").Value * (-1))) < 0) Then
                    With mRs.Fields("RestBel")
                        .Value = .Value + ERs.Fields("RestBel").Value
                    End With
                    mRs.Update()
                    ERs.Fields("RestBel").Value = 0
                    ERs.Fields("Betalt").Value = 1
                    ERs.Update()
                End If
            End If
            Finally
                ' Both recordsets are closed even if an update throws, but Me.Close below is
                ' reached only when no exception occurred.
                LukkRs(ERs)
                LukkRs(mRs)
            End Try
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' LukkRs accepts Nothing and already-closed recordsets, and it cancels any pending edit so
    ''' that unsaved field changes are discarded before Close.
    ''' </summary>
    Private Sub LukkRs(ByVal Rs As ADODB.Recordset)
        If Rs Is Nothing Then Exit Sub
        If Rs.State <> ADODB.ObjectStateEnum.adStateOpen Then Exit Sub
        ' EditMode is checked only when the recordset sits on a record, that is, when it is at
        ' neither BOF nor EOF.
        If Not (Rs.BOF Or Rs.EOF) AndAlso Rs.EditMode <> ADODB.EditModeEnum.adEditNone Then Rs.CancelUpdate()
        Rs.Close()
    End Sub

    Private Sub UiGroupBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UiGroupBox1.Click

    End Sub
End Class
