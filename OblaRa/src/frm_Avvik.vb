' Edits one row of the Avvik table through the recordset held in rs. On load, SetCbo fills five
' combo boxes from lookup tables, from a fixed list and from Worker. The row is then opened by ID
' and HentData copies its fields into the controls. When ID is zero or less, the whole table is
' opened instead so that LagreData can append a row. OK runs LagreData, which writes the controls
' back and calls Update, and then closes the form.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Friend Class frm_Avvik
	Inherits System.Windows.Forms.Form
	
    ''' <summary>
    ''' Key of the Avvik row to edit; zero or less means LagreData adds a new row instead.
    ''' </summary>
    Public ID As Integer
    ''' <summary>
    ''' Written to the row only when a new row is added, together with ArbLinjerID.
    ''' </summary>
    Public TSkjemaID As Integer
    Public ArbLinjerID As Integer
    Public AbLinjerMatrID As Integer
    Public ArbStasjonID As Integer
    ''' <summary>
    ''' Shared by Load, HentData and LagreData; opened with a keyset cursor and optimistic locking
    ''' so AddNew and Update can write through it.
    ''' </summary>
    Private rs As New ADODB.Recordset
	
	
    ''' <summary>
    ''' Needs rs on a row and the combos already filled by SetCbo. Each combo is matched by
    ''' comparing item data with the field value, so AvvikBeskID 7 selects the item whose data is 7.
    ''' With no match, the combo keeps index 0, the "&lt;Ingen&gt;" entry SetCbo selected.
    ''' </summary>
    Private Sub HentData()
        On Error GoTo Err_

        ' A field that is not a date clears the picker text instead of failing the assignment.
        If IsDate(rs.Fields("Dato").Value) Then
            cboDato.Value = rs.Fields("Dato").Value
        Else
            cboDato.Text = ""
        End If

        Dim iLoop As Short

        For iLoop = 0 To cboBesk.Items.Count - 1
            If VB6.GetItemData(cboBesk, iLoop) = rs.Fields("AvvikBeskID").Value Then
                cboBesk.SelectedIndex = iLoop
                Exit For
            End If
        Next iLoop

        For iLoop = 0 To cboAvvikstype.Items.Count - 1
            If VB6.GetItemData(cboAvvikstype, iLoop) = rs.Fields("AvvikTypeID").Value Then
                cboAvvikstype.SelectedIndex = iLoop
                Exit For
            End If
        Next iLoop

        For iLoop = 0 To cboTiltak.Items.Count - 1
            If VB6.GetItemData(cboTiltak, iLoop) = rs.Fields("Tiltak").Value Then
                cboTiltak.SelectedIndex = iLoop
                Exit For
            End If
        Next iLoop

        For iLoop = 0 To cboBesluttet.Items.Count - 1
            If VB6.GetItemData(cboBesluttet, iLoop) = rs.Fields("BesluttetID").Value Then
                cboBesluttet.SelectedIndex = iLoop
                Exit For
            End If
        Next iLoop

        For iLoop = 0 To cboUtfort.Items.Count - 1
            If VB6.GetItemData(cboUtfort, iLoop) = rs.Fields("UtfortID").Value Then
                cboUtfort.SelectedIndex = iLoop
                Exit For
            End If
        Next iLoop

        chkOmgjoring.Checked = rs.Fields("Omgjoring").Value

        txtBeskrivelse.Text = BStr(rs.Fields("Besk").Value)
        txtTiltak.Text = BStr(rs.Fields("TiltakBesk").Value)
        txtNotater.Text = BStr(rs.Fields("Notater").Value)

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Writes every control back into the current row of rs. A combo left on "&lt;Ingen&gt;" stores
    ''' 0, the item data SetCbo gave that entry.
    ''' </summary>
    Private Sub LagreData()
        On Error GoTo Err_

        ' Adding only works because Load opened the whole table when ID was zero or less; the two
        ' foreign keys are set only for new rows.
        If ID <= 0 Then
            rs.AddNew()
            rs.Fields("TSkjemaID").Value = TSkjemaID
            rs.Fields("ArbLinjerID").Value = ArbLinjerID
        End If

        If IsDate(cboDato.Value) Then
            rs.Fields("Dato").Value = cboDato.Value
        Else
            rs.Fields("Dato").Value = System.DBNull.Value
        End If
        rs.Fields("AvvikBeskID").Value = VB6.GetItemData(cboBesk, cboBesk.SelectedIndex)
        rs.Fields("AvvikTypeID").Value = VB6.GetItemData(cboAvvikstype, cboAvvikstype.SelectedIndex)
        rs.Fields("Tiltak").Value = VB6.GetItemData(cboTiltak, cboTiltak.SelectedIndex)
        rs.Fields("Omgjoring").Value = chkOmgjoring.Checked
        rs.Fields("BesluttetID").Value = VB6.GetItemData(cboBesluttet, cboBesluttet.SelectedIndex)
        rs.Fields("UtfortID").Value = VB6.GetItemData(cboUtfort, cboUtfort.SelectedIndex)

        rs.Fields("Besk").Value = BStr(txtBeskrivelse.Text)
        rs.Fields("TiltakBesk").Value = BStr(txtTiltak.Text)
        rs.Fields("Notater").Value = BStr(txtNotater.Text)

        rs.Update()

        Exit Sub
' On any error, the message is shown and a rollback is issued on the shared LabCon connection.
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()

        ' Errors from the notice or the rollback are ignored from here to the end of the sub.
        On Error Resume Next

        MsgBox("Det er oppstått en feil, og endringer vil ikke bli lagret.", MsgBoxStyle.Critical)
        LabCon.RollbackTrans()
    End Sub

    ''' <summary>
    ''' Every list starts with "&lt;Ingen&gt;" carrying item data 0 and is left on index 0. A lookup
    ''' query that fails jumps to the handler, so later lists are left unfilled.
    ''' </summary>
    Private Sub SetCbo()
        On Error GoTo Err_
        Dim rs1 As ADODB.Recordset

        rs1 = New ADODB.Recordset
        rs1.Open("Select * From AvvikBesk Order By Tekst", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        cboBesk.Items.Clear()
        cboBesk.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        Do While Not rs1.EOF
            cboBesk.Items.Add(New VB6.ListBoxItem(BStr(rs1.Fields("Tekst").Value), rs1.Fields("ID").Value))
            rs1.MoveNext()
        Loop
        cboBesk.SelectedIndex = 0
        rs1.Close()

        rs1 = New ADODB.Recordset
        rs1.Open("Select * From AvvikType Order By Tekst", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        cboAvvikstype.Items.Clear()
        cboAvvikstype.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        Do While Not rs1.EOF
            cboAvvikstype.Items.Add(New VB6.ListBoxItem(BStr(rs1.Fields("Tekst").Value), rs1.Fields("ID").Value))
            rs1.MoveNext()
        Loop
        cboAvvikstype.SelectedIndex = 0
        rs1.Close()

        ' Tiltak holds fixed codes 0 to 3 stored directly in the Tiltak field, not rows from a
        ' table.
        cboTiltak.Items.Clear()
        cboTiltak.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        cboTiltak.Items.Add(New VB6.ListBoxItem("Godkjennes med avvik", 1))
        cboTiltak.Items.Add(New VB6.ListBoxItem("Repareres", 2))
        cboTiltak.Items.Add(New VB6.ListBoxItem("Vrakes", 3))
        cboTiltak.SelectedIndex = 0

        cboBesluttet.Items.Clear()
        cboBesluttet.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))

        cboBesluttet.SelectedIndex = 0
        cboUtfort.Items.Clear()
        cboUtfort.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        cboUtfort.SelectedIndex = 0


        ' One pass over Worker fills both combos, so they hold the same names in the same order.
        rs1 = New ADODB.Recordset
        rs1.Open("Select ID, Navn From Worker Order By Navn;", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
        If Not rs1.EOF Then
            Do While Not rs1.EOF
                cboBesluttet.Items.Add(New VB6.ListBoxItem(rs1.Fields("Navn").Value, rs1.Fields("ID").Value))
                cboUtfort.Items.Add(New VB6.ListBoxItem(rs1.Fields("Navn").Value, rs1.Fields("ID").Value))
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' LagreData handles its own errors, so the form closes even when saving failed.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        On Error GoTo Err_
        LagreData()
        Me.Close()
        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' SetCbo must run before HentData so the matching loops find items. A nonzero State means rs
    ''' is still open, and it is closed so Open does not fail.
    ''' </summary>
    Private Sub frm_Avvik_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo Err_
        SetCbo()
        SSTab.SelectedIndex = 0
        If rs.State Then rs.Close()
        If ID > 0 Then
            rs.Open("Select * From Avvik Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' With no matching row, the controls keep the defaults from SetCbo.
            If Not rs.EOF Then
                HentData()
            End If
        Else
            ' The whole table is opened only to get an updatable recordset for AddNew.
            rs.Open("Select * From Avvik", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        End If

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Shows a new instance of frm_AvviksTyper2 modally with ID 0, then reloads cboBesk. The reload
    ''' resets the selection to "&lt;Ingen&gt;", so any earlier choice in this combo is lost.
    ''' </summary>
    Private Sub cmdAddBesk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddBesk.Click
        On Error GoTo Err_

        Dim rs1 As ADODB.Recordset
        Dim frm As frm_AvviksTyper2

        frm = New frm_AvviksTyper2

        frm.ID = 0
        frm.ShowDialog()

        rs1 = New ADODB.Recordset
        rs1.Open("Select * From AvvikBesk Order By Tekst", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        cboBesk.Items.Clear()
        cboBesk.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        Do While Not rs1.EOF
            cboBesk.Items.Add(New VB6.ListBoxItem(BStr(rs1.Fields("Tekst").Value), rs1.Fields("ID").Value))
            rs1.MoveNext()
        Loop
        cboBesk.SelectedIndex = 0

        rs1.Close()

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Uses the default form instance rather than a new one, then reloads cboAvvikstype. As with
    ''' cmdAddBesk, the selection drops back to index 0.
    ''' </summary>
    Private Sub cmdAddAvvikstype_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddAvvikstype.Click
        On Error GoTo Err_
        Dim rs1 As ADODB.Recordset

        frm_AvviksTyper2.ID = 0
        frm_AvviksTyper2.ShowDialog()

        rs1 = New ADODB.Recordset
        rs1.Open("Select * From AvvikType Order By Tekst", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)

        cboAvvikstype.Items.Clear()
        cboAvvikstype.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        Do While Not rs1.EOF
            cboAvvikstype.Items.Add(New VB6.ListBoxItem(BStr(rs1.Fields("Tekst").Value), rs1.Fields("ID").Value))
            rs1.MoveNext()
        Loop
        cboAvvikstype.SelectedIndex = 0

        rs1.Close()

        Exit Sub
Err_:
        MsgBox(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub
End Class
