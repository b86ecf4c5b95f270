' Builds an invoice or a cash receipt from a customer's open journal lines. iType picks the mode,
' and it must be set before Load, because Load uses it to label the form and hide the payment
' options. HentData fills the grid and selects every row. Each selection change rebuilds FaktSum
' and the jID list, and the button uses both. LagFaktura or LagKvittering then write a summary
' journal line, stamp each selected line and print.
Option Strict Off
Option Explicit On

Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6


Friend Class frm_NyFaktura
	Inherits System.Windows.Forms.Form
	Public iType As Short '0=Faktura,1=Kvittering
    ''' <summary>
    ''' One-based list of the selected journal IDs, rebuilt on every selection change; element 0 is
    ''' never used.
    ''' </summary>
    Dim jID() As Integer
    ''' <summary>
    ''' Sum of the Hon column over the selected rows; it becomes the invoice or receipt amount.
    ''' </summary>
    Dim FaktSum As Double

    ''' <summary>
    ''' Lists only the current customer's lines that are not deleted, not yet invoiced or paid
    ''' (Fakturert=0) and whose status is neither O nor T, oldest first.
    ''' </summary>
    Private Sub HentData()

        JGrid.RecordSource = "SELECT Journal.JobbNr, Journal.Status, Journal.Dato, Journal.Tekst, Journal.Hon, Journal.ID FROM Journal WHERE (((Journal.Status)<>'O' And (Journal.Status)<>'T') AND ((Journal.KID)=" & Kunde.ID & ") AND ((Journal.Fakturert)=0) AND ((Journal.Slettet)=0)) ORDER BY Journal.Dato;"


        JGrid.HoldFields()
        JGrid.Rebind()

        Dim I As Short
        For I = 0 To JGrid.RowCount
            JGrid.Set_RowSelected(I, True)
        Next I

    End Sub

    ''' <summary>
    ''' The Faktura row goes through a private connection opened from ConStr, while journal rows go
    ''' through LabCon. The two writes are not in one transaction, so a failure part way can leave
    ''' an invoice without its summary line or without stamped lines.
    ''' </summary>
    Private Sub LagFaktura()
        Dim I As Short
        Dim RsJournal As New Recordset
        Dim RsFaktura, rs As Recordset
        Dim cn As Connection


        cn = New Connection
        cn.ConnectionString = ConStr
        cn.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        cn.Open()

        RsFaktura = New Recordset
        RsFaktura.Open("Select * From Faktura Where Slettet=0", cn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' The invoice's Nr is set first so the summary line's text can quote it.
        RsFaktura.AddNew()

        RsFaktura.Fields("Nr").Value = NesteFakt()

        rs = New Recordset
        ' The ID=0 query serves only as an updatable recordset for AddNew.
        rs.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        rs.AddNew()
        rs.Fields("WID").Value = Wkr.ID
        rs.Fields("Kode").Value = oKodeFaktura
        ' -1 is VB True, so the summary line itself never shows up in HentData's Fakturert=0 list.
        rs.Fields("Fakturert").Value = -1
        rs.Fields("Status").Value = "F"
        rs.Fields("Dato").Value = dFormat(Now)
        rs.Fields("Ant").Value = 1
        ' The summary line carries the total in Pris with Hon 0.
        rs.Fields("Pris").Value = FaktSum
        rs.Fields("Hon").Value = 0
        rs.Fields("Tekst").Value = "Spesifisert Faktura nr. " & RsFaktura.Fields("Nr").Value & " Kr " & VB6.Format(FaktSum, "Fixed")
        rs.Fields("KID").Value = Kunde.ID

        RsFaktura.Fields("KID").Value = Kunde.ID
        RsFaktura.Fields("WID").Value = Wkr.ID
        RsFaktura.Fields("Nr2").Value = 0
        RsFaktura.Fields("Dato").Value = dFormat(Now)
        ' Due date is today plus the customer's credit days, e.g. 14 days added to the current
        ' date.
        RsFaktura.Fields("Forfall").Value = dFormat(DateAdd(DateInterval.Day, Kunde.KredittDager(Kunde.ID), Today))
        RsFaktura.Fields("Hon").Value = FaktSum
        ' The whole amount starts as outstanding.
        RsFaktura.Fields("RestBel").Value = FaktSum
        ' Update must come before reading ID, since the new invoice's ID is only available after
        ' the row is saved.
        RsFaktura.Update()

        rs.Fields("FaktID").Value = RsFaktura.Fields("ID").Value

        rs.Update()

        'Oppdater journal med fakturanr

        For I = 1 To UBound(jID)
            SettFakturert(jID(I), RsFaktura.Fields("ID").Value)
        Next

        PrintFaktura(RsFaktura.Fields("ID").Value, False, False, True, False)
        If chkArbBesk.Checked Then PrintArbBesk(RsFaktura.Fields("ID").Value, 0)
        If chkNota.Checked Then
            ' Prints a nota for every line on this invoice that has a time-sheet reference, in
            ' TSkjemaID order; lines sharing an ID would print it more than once.
            RsJournal.Open("SELECT Faktura.ID, Journal.TSkjemaID FROM Faktura INNER JOIN Journal ON Faktura.ID = Journal.FaktID WHERE(((Faktura.ID) = " & RsFaktura.Fields("ID").Value & ") And ((Journal.TSkjemaID) > 0)) ORDER BY Journal.TSkjemaID;", LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
            If Not RsJournal.EOF Then
                While Not RsJournal.EOF
                    Rpt.Nota(BNum(RsJournal.Fields("TSkjemaID").Value), GetNotaStatus(RsJournal.Fields("TSkjemaID").Value), False)
                    RsJournal.MoveNext()
                End While
            End If
            RsJournal.Close()
        End If

        RsFaktura.Close()
        cn.Close()

        Me.Close()

    End Sub

    Private Sub LagKvittering()
        Dim I As Short
        Dim Rs As Recordset
        Dim QID As Integer

        ' On any error a message is shown, the receipt and paid marks are rolled back and the
        ' form stays open.
        On Error GoTo Gjenta

        ' The receipt number is drawn before the transaction begins, so a rollback does not return
        ' it.
        QID = NesteKvitt()
        LabCon.BeginTrans()

        Rs = New Recordset
        Rs.Open("Select * From Journal Where Slettet=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Rs.AddNew()

        Rs.Fields("WID").Value = Wkr.ID
        Rs.Fields("KID").Value = Kunde.ID
        Rs.Fields("Dato").Value = dFormat(Now)
        Rs.Fields("Tekst").Value = "Spesifisert Kvittering nr. " & QID & " Kr " & VB6.Format(FaktSum, "Fixed")
        Rs.Fields("Status").Value = "B"
        Rs.Fields("KvittID").Value = QID
        Rs.Fields("Fakturert").Value = -1
        ' If neither payment option is checked, Kode is left unset.
        If optBet0.Checked Then
            Rs.Fields("Kode").Value = oKodeKontant
        ElseIf optBet1.Checked Then
            Rs.Fields("Kode").Value = oKodeKort
        End If
        ' The amount is stored as negative: 350.5 becomes -350.5. A sum of zero or a negative sum
        ' such as -20 is stored unchanged.
        If FaktSum > 0 Then
            Rs.Fields("Hon").Value = FaktSum * -1
            Rs.Fields("Pris").Value = FaktSum * -1
        Else

            Rs.Fields("Hon").Value = FaktSum
            Rs.Fields("Pris").Value = FaktSum
        End If

        Rs.Update()
        Rs.Close()

        For I = 1 To UBound(jID)
            SettBetalt(jID(I), QID)
        Next
        ' The receipt is printed only after a successful commit.
        LabCon.CommitTrans()
        Rpt.Kvittering(QID)
        Me.Close()
        Exit Sub
Gjenta:
        On Error Resume Next
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        LabCon.RollbackTrans()
        Rs.Close()
        Exit Sub

    End Sub


    ''' <summary>
    ''' Links one journal line to an invoice and marks it done, so it drops out of HentData. An ID
    ''' with no matching row is ignored.
    ''' </summary>
    Private Sub SettFakturert(ByRef jID As Integer, ByRef FaktID As Integer)

        Dim Rs As New Recordset
        Rs.Open("Select * From Journal Where ID=" & jID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Rs.EOF Then
            Rs.Fields("FaktID").Value = FaktID
            Rs.Fields("Fakturert").Value = -1
            Rs.Update()
        End If
        Rs.Close()

    End Sub
    ''' <summary>
    ''' Same as SettFakturert but records the receipt number instead of an invoice ID.
    ''' </summary>
    Private Sub SettBetalt(ByRef jID As Integer, ByRef KvittID As Integer)

        Dim Rs As New Recordset
        Rs.Open("Select * From Journal Where ID=" & jID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not Rs.EOF Then
            Rs.Fields("KvittID").Value = KvittID
            Rs.Fields("Fakturert").Value = -1
            Rs.Update()
        End If
        Rs.Close()

    End Sub
    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click

        Me.Close()
    End Sub

    Private Sub cmdFakturer_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFakturer.Click

        If iType = 0 Then
            ' DefaultButton2 makes No the default, so pressing Enter does not invoice.
            If MsgBox("Skal valgte linjer faktureres?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                LagFaktura()
            End If
        ElseIf iType = 1 Then
            If MsgBox("Skal valgte linjer betales?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo Or MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                LagKvittering()
            End If
        End If
    End Sub


    Private Sub frm_NyFaktura_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The grid needs its connection string before HentData binds the query.
        JGrid.DatabaseName = ConStr

        If iType = 0 Then
            Me.Text = "Ny Faktura"
            lblSum.Text = "Sum linjer som faktureres"
            cmdFakturer.Text = "&Fakturer"
            optBet0.Visible = False
            optBet1.Visible = False
        ElseIf iType = 1 Then
            Me.Text = "Ny Kvittering"
            lblSum.Text = "Sum linjer som Betales"
            cmdFakturer.Text = "&Kvittering"

        End If

        HentData()
    End Sub

    ''' <summary>
    ''' Column 5 is Hon and column 6 is ID in HentData's SELECT order. For example, rows with Hon
    ''' 100 and 250.5 give FaktSum 350.5, jID(1..2) filled and txtSum "350.50". With no selection
    ''' the button stays disabled.
    ''' </summary>
    Private Sub JGrid_SelectionChange(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles JGrid.SelectionChange
        Dim I As Short
        Dim JRow As GridEX20.JSRowData
        Dim JSelItem As GridEX20.JSSelectedItem
        cmdFakturer.Enabled = False
        FaktSum = 0
        For Each JSelItem In JGrid.SelectedItems
            cmdFakturer.Enabled = True
            JRow = JGrid.GetRowData(JSelItem.RowPosition)
            FaktSum = FaktSum + BNum(JRow.Value(5))
            I = I + 1
            ' Grows the array by one per selected row, keeping earlier IDs.
            ReDim Preserve jID(I)
            jID(I) = JRow.Value(6)
        Next
        txtSum.Text = VB6.Format(FaktSum, "Fixed")

    End Sub

End Class
