' Edits one row of the Avvik table through a dialog. On load, Set_Cbo fills the worker, department
' and deviation-type combo boxes from the database. The Load handler then opens an updatable
' recordset on the row whose ID equals the public ID field and copies its columns into the
' controls. That recordset stays in the form-level rs, so cmdOK_Click can write the controls back
' into the same row, or into a new row when ID is 0, before calling Update. Callers set ID, NotaID
' and KundeID before the form loads; Cancel closes without writing anything.
Imports Microsoft.VisualBasic.Compatibility.VB6

Public Class frm_AvvikReg

    ''' <summary>
    ''' ID 0 means a new record is being registered, and any other value selects the existing Avvik
    ''' row to edit. NotaID and KundeID are written only when a row is added.
    ''' </summary>
    Public ID As Long = 0
    Public NotaID As Long = 0
    Public KundeID As Long = 0
    ''' <summary>
    ''' Opened in the Load handler and kept open for cmdOK_Click, which writes through the same
    ''' recordset.
    ''' </summary>
    Dim rs As ADODB.Recordset

    Private Sub frm_Avvik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer = 0
        ' Set_Cbo must run before the record is read, because the loops below look up the stored
        ' IDs among the combo items it adds.
        Set_Cbo()


        rs = New ADODB.Recordset

        If ID = 0 Then
            cboDato.Value = Now()
            cboTidsfrist.Value = Now()
            ' Opened with the same keyset cursor and optimistic locking as an existing record, so
            ' cmdOK_Click can call AddNew on it.
            rs.Open("Select * From Avvik Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Else
            rs.Open("Select * From Avvik Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                ' FeilType codes 1, 2 and 3 map to the three option buttons. Any other value
                ' leaves all three unchecked, which matches cmdOK_Click writing 0 when none is
                ' checked.
                If rs("FeilType").Value = 1 Then
                    optIntern.Checked = True
                ElseIf rs("FeilType").Value = 2 Then
                    optEkstern.Checked = True
                ElseIf rs("FeilType").Value = 3 Then
                    optKunde.Checked = True
                Else
                    optIntern.Checked = False
                    optEkstern.Checked = False
                    optKunde.Checked = False
                End If

                ' Selects the item whose ItemData equals the stored WID. If nothing matches, the
                ' selection Set_Cbo made is kept. For example, a WID of 0 matches the leading
                ' "<Ingen valgt>" entry.
                For i = 0 To cboBeh.Items.Count - 1
                    If GetItemData(cboBeh, i) = rs("WID").Value Then
                        cboBeh.SelectedIndex = i
                        Exit For
                    End If
                Next

                For i = 0 To cboAvd.Items.Count - 1
                    If GetItemData(cboAvd, i) = rs("AvdelingID").Value Then
                        cboAvd.SelectedIndex = i
                        Exit For
                    End If
                Next

                ' A null or non-date Dato falls back to today, passed through dFormat and
                ' converted back to a date.
                If IsDate(rs("Dato").Value) Then
                    cboDato.Value = CDate(rs("Dato").Value)
                Else
                    cboDato.Value = CDate(dFormat(Now()))
                End If

                For i = 0 To cboAvvik.Items.Count - 1
                    If GetItemData(cboAvvik, i) = rs("AvvikID").Value Then
                        cboAvvik.SelectedIndex = i
                        Exit For
                    End If
                Next


                If Not IsDBNull(rs("Aarsak").Value) Then
                    txtAarsak.Text = BStr(rs("Aarsak").Value)
                Else
                    txtAarsak.Text = ""
                End If

                If Not IsDBNull(rs("Tiltak").Value) Then
                    txtTiltak.Text = BStr(rs("Tiltak").Value)
                Else
                    txtTiltak.Text = ""
                End If

                ' A stored flag counts as checked when it is nonzero. cmdOK_Click writes the
                ' Checked boolean back into the column.
                If rs("Godkjent").Value <> 0 Then
                    chkGodkjent.Checked = True
                Else
                    chkGodkjent.Checked = False
                End If

                If rs("Reparasjon").Value <> 0 Then
                    chkReparasjon.Checked = True
                Else
                    chkReparasjon.Checked = False
                End If

                If rs("Vrakes").Value <> 0 Then
                    chkVrakes.Checked = True
                Else
                    chkVrakes.Checked = False
                End If

                For i = 0 To cboBesluttet.Items.Count - 1
                    If GetItemData(cboBesluttet, i) = rs("BesluttetID").Value Then
                        cboBesluttet.SelectedIndex = i
                        Exit For
                    End If
                Next


                For i = 0 To cboGodkjent.Items.Count - 1
                    If GetItemData(cboGodkjent, i) = rs("GodkjentID").Value Then
                        cboGodkjent.SelectedIndex = i
                        Exit For
                    End If
                Next

                If IsDate(rs("Tidsfrist").Value) Then
                    cboTidsfrist.Value = CDate(rs("Tidsfrist").Value)
                Else
                    cboTidsfrist.Value = CDate(dFormat(Now()))
                End If

                ' A null Timer or Hon is shown as 0, so the text box always holds something BNum
                ' can read on save.
                If Not IsDBNull(rs("Timer").Value) Then
                    txtTimer.Text = rs("Timer").Value
                Else
                    txtTimer.Text = 0
                End If

                If Not IsDBNull(rs("Hon").Value) Then
                    txtHon.Text = rs("Hon").Value
                Else
                    txtHon.Text = 0
                End If

                ' Informert codes 1, 2 and 3 map to Skriftlig, Muntlig and Nei. Any other value
                ' clears all three, mirroring cmdOK_Click writing 0.
                If rs("Informert").Value = 1 Then
                    optSkriftlig.Checked = True
                ElseIf rs("Informert").Value = 2 Then
                    optMuntlig.Checked = True
                ElseIf rs("Informert").Value = 3 Then
                    optNei.Checked = True
                Else
                    optSkriftlig.Checked = False
                    optMuntlig.Checked = False
                    optNei.Checked = False
                End If

            End If
        End If

    End Sub
    ''' <summary>
    ''' Fills the three worker lists from Worker, the department list from Avdeling and the
    ''' deviation list from AvvikType, each sorted by its display text, with each item's ItemData
    ''' holding the row ID.
    ''' </summary>
    Private Sub Set_Cbo()
        Dim i As Integer = 0
        Dim rsTmp As New ADODB.Recordset

        rsTmp = New ADODB.Recordset
        rsTmp.Open("Select ID, Navn From Worker Order By Navn", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        cboBeh.Items.Clear()
        cboBesluttet.Items.Clear()
        cboGodkjent.Items.Clear()
        ' Each list starts with "<Ingen valgt>" carrying 0, so index 0 always exists, even when
        ' the table is empty. Saving with nothing chosen then stores 0.
        cboBeh.Items.Add(New ListBoxItem("<Ingen valgt>", 0))
        cboBesluttet.Items.Add(New ListBoxItem("<Ingen valgt>", 0))
        cboGodkjent.Items.Add(New ListBoxItem("<Ingen valgt>", 0))
        If Not rsTmp.EOF Then
            While Not rsTmp.EOF
                cboBeh.Items.Add(New ListBoxItem(BStr(rsTmp("Navn").Value), CInt(rsTmp("ID").Value)))
                cboGodkjent.Items.Add(New ListBoxItem(BStr(rsTmp("Navn").Value), CInt(rsTmp("ID").Value)))
                cboBesluttet.Items.Add(New ListBoxItem(BStr(rsTmp("Navn").Value), CInt(rsTmp("ID").Value)))
                rsTmp.MoveNext()
            End While
        End If
        cboBeh.SelectedIndex = 0
        cboBesluttet.SelectedIndex = 0
        cboGodkjent.SelectedIndex = 0

        ' Preselects the current worker, Wkr.ID, in all three worker lists. When that ID is not in
        ' the list, the selection stays at index 0. For an existing record, the Load handler
        ' overrides this whenever the stored ID is found.
        For i = 0 To cboBeh.Items.Count - 1
            If GetItemData(cboBeh, i) = Wkr.ID Then
                cboBeh.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To cboBesluttet.Items.Count - 1
            If GetItemData(cboBesluttet, i) = Wkr.ID Then
                cboBesluttet.SelectedIndex = i
                Exit For
            End If
        Next
        For i = 0 To cboGodkjent.Items.Count - 1
            If GetItemData(cboGodkjent, i) = Wkr.ID Then
                cboGodkjent.SelectedIndex = i
                Exit For
            End If
        Next

        rsTmp = New ADODB.Recordset
        rsTmp.Open("Select ID, Navn From Avdeling Order By Navn", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        cboAvd.Items.Clear()
        cboAvd.Items.Add(New ListBoxItem("<Ingen valgt>", 0))
        If Not rsTmp.EOF Then
            While Not rsTmp.EOF
                cboAvd.Items.Add(New ListBoxItem(BStr(rsTmp("Navn").Value), CInt(rsTmp("ID").Value)))
                rsTmp.MoveNext()
            End While
        End If
        cboAvd.SelectedIndex = 0

        rsTmp = New ADODB.Recordset
        rsTmp.Open("Select ID, Tekst From AvvikType Order By Tekst", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        cboAvvik.Items.Clear()
        cboAvvik.Items.Add(New ListBoxItem("<Ingen valgt>", 0))
        If Not rsTmp.EOF Then
            While Not rsTmp.EOF
                cboAvvik.Items.Add(New ListBoxItem(BStr(rsTmp("Tekst").Value), CInt(rsTmp("ID").Value)))
                rsTmp.MoveNext()
            End While
        End If
        cboAvvik.SelectedIndex = 0

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Copies every control back into the current row of rs and saves it. For an existing record,
    ''' every edited column is overwritten, and NotaID and KID are left as they were.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' For a new record, AddNew starts a row on the recordset opened with ID=0. NotaID and KID
        ' are filled from the public fields set by the caller.
        If ID = 0 Then
            rs.AddNew()
            rs("NotaID").Value = NotaID
            rs("KID").Value = KundeID
        End If
        If optIntern.Checked Then
            rs("FeilType").Value = 1
        ElseIf optEkstern.Checked Then
            rs("FeilType").Value = 2
        ElseIf optKunde.Checked Then
            rs("FeilType").Value = 3
        Else
            rs("FeilType").Value = 0
        End If
        ' Each combo's ItemData at SelectedIndex is stored, so the "<Ingen valgt>" entry saves 0.
        rs("WID").Value = GetItemData(cboBeh, cboBeh.SelectedIndex)
        rs("AvdelingID").Value = GetItemData(cboAvd, cboAvd.SelectedIndex)
        ' Dato passes through dFormat before it is stored, while Tidsfrist is stored straight from
        ' the picker value.
        rs("Dato").Value = dFormat(cboDato.Value)
        rs("AvvikID").Value = GetItemData(cboAvvik, cboAvvik.SelectedIndex)
        rs("Aarsak").Value = BStr(txtAarsak.Text)
        rs("Tiltak").Value = BStr(txtTiltak.Text)
        rs("Godkjent").Value = chkGodkjent.Checked
        rs("Reparasjon").Value = chkReparasjon.Checked
        rs("Vrakes").Value = chkVrakes.Checked
        rs("BesluttetID").Value = GetItemData(cboBesluttet, cboBesluttet.SelectedIndex)
        rs("GodkjentID").Value = GetItemData(cboGodkjent, cboGodkjent.SelectedIndex)
        rs("Tidsfrist").Value = cboTidsfrist.Value
        ' BNum converts the free-text hours and fee into numbers for the Timer and Hon columns.
        rs("Timer").Value = BNum(txtTimer.Text)
        rs("Hon").Value = BNum(txtHon.Text)
        If optSkriftlig.Checked Then
            rs("Informert").Value = 1
        ElseIf optMuntlig.Checked Then
            rs("Informert").Value = 2
        ElseIf optNei.Checked Then
            rs("Informert").Value = 3
        Else
            rs("Informert").Value = 0
        End If
        ' Update commits the new or changed row through the recordset's connection, and only then
        ' does the form close.
        rs.Update()
        Me.Close()
    End Sub
End Class
