' Shows Faktura rows whose Betalt and Slettet are both 0, for the current Kunde or for all
' customers, and moves them through a status chain of 0, 1, 2 and 3, writing a matching Journal
' row at each step. HentData builds the query, fills a DataTable from an ADODB recordset and binds
' it to iGrid. It keeps the query in strSQL so the batch Purring action reruns it over the same
' scope. A grid click copies the selected row's ID, KID, Hon and Restbel into text boxes, and each
' action reads txtID and then resets it to 0. Timer1_Tick polls shared flags to reload and keeps
' the toolbar in step with the selection.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Microsoft.VisualBasic.Compatibility
Friend Class frm_Innbetaling
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Set from outside this form to ask for a full refresh. Timer1_Tick clears it, rebuilds cboPas
	''' and reloads, so the request is served on the next tick rather than at once.
	''' </summary>
	Public bUpdate As Boolean
	''' <summary>
	''' Holds the query last built by HentData. The "Purring" toolbar action reruns it, so a batch
	''' run covers the same customer scope the grid shows. It stays empty until HentData has run
	''' with a matching combo entry.
	''' </summary>
	Private strSQL As String = ""

	''' <summary>
	''' Rebuilds the grid from scratch. It picks the query by the combo entry's ItemData, copies
	''' each recordset row into a new DataTable and binds that table to iGrid, replacing the earlier
	''' data.
	''' </summary>
	Private Sub HentData()

		' ItemData 1 is the "<Alle Kunder>" entry and 0 is "<Valgt Kunde>", both added in SettCbo.
		' Any other value leaves strSQL as it was, so the previous query runs again.
		If VB6.GetItemData(cboPas, cboPas.SelectedIndex) = 1 Then 'Alle
            strSQL = "SELECT Faktura.*, Kontakt.Firma FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID Where (((Faktura.Betalt) = 0) And ((Faktura.Slettet) = 0)) ORDER BY Faktura.Nr"
		ElseIf VB6.GetItemData(cboPas, cboPas.SelectedIndex) = 0 Then 'Bruker
            ' Kunde.ID is pasted into the SQL text, so the filter follows whichever customer is
            ' current at load time. With ID 0 only rows whose KID is 0 match.
            strSQL = "SELECT Faktura.*, Kontakt.Firma FROM Faktura INNER JOIN Kontakt ON Faktura.KID = Kontakt.ID Where (((Faktura.KID) = " & Kunde.ID & ") And ((Faktura.Betalt) = 0) And ((Faktura.Slettet) = 0)) ORDER BY Faktura.Nr"
		End If

		' Column order matters: iGrid_Click reads cells by index (0 ID, 5 Hon, 6 Restbel, 9 KID,
		' 15 Kredit). Inserting or moving a column here shifts those reads, while
		' iGrid_FormattingRow looks cells up by name.
		Dim DC As DataColumn
        Dim DT As New DataTable("Innbetalinger")
        DC = New DataColumn("ID", GetType(Int64))
		DT.Columns.Add(DC)
		DC = New DataColumn("Nr", GetType(Int32))
		DT.Columns.Add(DC)
		DC = New DataColumn("Firma", GetType(String))
		DT.Columns.Add(DC)
		DC = New DataColumn("Dato", GetType(String))
		DT.Columns.Add(DC)
		DC = New DataColumn("Forfall", GetType(String))
		DT.Columns.Add(DC)
		DC = New DataColumn("Hon", GetType(Double))
		DT.Columns.Add(DC)
        DC = New DataColumn("Restbel", GetType(Double))
        DT.Columns.Add(DC)
        DC = New DataColumn("Purredato", GetType(String))
        DT.Columns.Add(DC)
        DC = New DataColumn("Inkassodato", GetType(String))
        DT.Columns.Add(DC)
        DC = New DataColumn("KID", GetType(Int64))
        DT.Columns.Add(DC)
        DC = New DataColumn("Purreforfall", GetType(String))
        DT.Columns.Add(DC)
        DC = New DataColumn("Inkassoforfall", GetType(String))
        DT.Columns.Add(DC)
        DC = New DataColumn("SendtInkassodato", GetType(String))
        DT.Columns.Add(DC)
        DC = New DataColumn("Status", GetType(Int32))
        DT.Columns.Add(DC)
        DC = New DataColumn("Nestepurring", GetType(Date))
        DT.Columns.Add(DC)
        DC = New DataColumn("Kredit", GetType(Int32))
        DT.Columns.Add(DC)

		iGrid.Dock = DockStyle.Fill
		Dim DR As DataRow
		Dim RS As New ADODB.Recordset

		' The recordset is only read here. Each field is copied into the DataTable and the
		' recordset is closed before binding, so the grid works from its own copy.
		RS.Open(strSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

		Do While Not RS.EOF
			DR = DT.NewRow
            ' Numeric fields that are null or not numeric become 0 instead of DBNull, so later
            ' BNum reads and comparisons always see a number. For example, a null Restbel shows as
            ' 0.
            DR("ID") = IIf(IsNumeric(RS.Fields("ID").Value), RS.Fields("ID").Value, 0)
			DR("Nr") = IIf(IsNumeric(RS.Fields("Nr").Value), RS.Fields("Nr").Value, 0)
			DR("Firma") = IIf(IsDBNull(RS.Fields("Firma").Value), "", RS.Fields("Firma").Value)
			' Date columns hold strings formatted by dFormat and stay DBNull when the source is
			' null. The IsDate checks in iGrid_FormattingRow then skip coloring for such rows.
			If Not IsDBNull(RS.Fields("Dato").Value) Then _
				DR("Dato") = dFormat(RS.Fields("Dato").Value)
			If Not IsDBNull(RS.Fields("Forfall").Value) Then _
				DR("Forfall") = dFormat(RS.Fields("Forfall").Value)
			DR("Hon") = IIf(IsNumeric(RS.Fields("Hon").Value), RS.Fields("Hon").Value, 0)
			DR("Restbel") = IIf(IsNumeric(RS.Fields("Restbel").Value), RS.Fields("Restbel").Value, 0)
			' DataTable column lookup falls back to a case-insensitive match, so "PurreDato" fills
			' the "Purredato" column defined above, and likewise for the other differently cased
			' names.
			If Not IsDBNull(RS.Fields("PurreDato").Value) Then _
				DR("PurreDato") = dFormat(RS.Fields("PurreDato").Value)
			If Not IsDBNull(RS.Fields("InkassoDato").Value) Then _
				DR("InkassoDato") = dFormat(RS.Fields("InkassoDato").Value)
            DR("KID") = IIf(IsNumeric(RS.Fields("KID").Value), RS.Fields("KID").Value, 0)
            If Not IsDBNull(RS.Fields("PurreForfall").Value) Then _
                DR("PurreForfall") = dFormat(RS.Fields("PurreForfall").Value)
            If Not IsDBNull(RS.Fields("InkassoForfall").Value) Then _
                DR("InkassoForfall") = dFormat(RS.Fields("InkassoForfall").Value)
            If Not IsDBNull(RS.Fields("SendtInkassoDato").Value) Then _
                DR("SendtInkassoDato") = dFormat(RS.Fields("SendtInkassoDato").Value)
            DR("Status") = IIf(IsNumeric(RS.Fields("Status").Value), RS.Fields("Status").Value, 0)
            ' Nestepurring is the first day on which Purre would advance the row: the current
            ' deadline plus Firm.BankDager. With Forfall on day 10 and BankDager 3 it is day 13,
            ' the first day Purre's test (day 12 before today) passes.
            If IsNumeric(RS.Fields("Status").Value) Then
                If RS.Fields("Status").Value = 0 Then
                    ' A status 0 row with nonzero Kredit gets no Nestepurring, just as Purre never
                    ' advances such rows.
                    If RS.Fields("Kredit").Value = 0 Then
                        DR("Nestepurring") = DateAdd(DateInterval.Day, Firm.BankDager, CDate(RS.Fields("Forfall").Value))
                    End If
                ElseIf RS.Fields("Status").Value = 1 Then
                    ' For status 1 and 2 the Forfall column is overwritten with PurreForfall or
                    ' InkassoForfall. The grid's due date and its coloring therefore follow the
                    ' current stage rather than the original invoice. Rows with status 3 or higher
                    ' get no Nestepurring.
                    If Not IsDBNull(RS.Fields("PurreForfall").Value) Then DR("Nestepurring") = DateAdd(DateInterval.Day, Firm.BankDager, CDate(RS.Fields("PurreForfall").Value))
                    If Not IsDBNull(RS.Fields("PurreForfall").Value) Then
                        DR("Forfall") = dFormat(RS.Fields("PurreForfall").Value)
                    End If
                ElseIf RS.Fields("Status").Value = 2 Then
                    If Not IsDBNull(RS.Fields("InkassoForfall").Value) Then DR("Nestepurring") = DateAdd(DateInterval.Day, Firm.BankDager, CDate(RS.Fields("InkassoForfall").Value))
                    If Not IsDBNull(RS.Fields("InkassoForfall").Value) Then
                        DR("Forfall") = dFormat(RS.Fields("InkassoForfall").Value)
                    End If
                End If
            End If
            DR("Kredit") = IIf(IsNumeric(RS.Fields("Kredit").Value), RS.Fields("Kredit").Value, 0)
            DT.Rows.Add(DR)
			RS.MoveNext()
		Loop
        RS.Close()
        ' Binding a new table replaces the grid content. Clearing the selection afterwards means
        ' Timer1_Tick disables the single-row tools until the user clicks a row again.
        iGrid.DataSource = DT
        iGrid.SelectedItems.Clear()
	End Sub

	''' <summary>
	''' Clearing the items and then selecting index 0 raises cboPas_SelectedIndexChanged, which
	''' already runs HentData. Callers that call HentData right after SettCbo therefore load twice.
	''' </summary>
	Private Sub SettCbo()
		cboPas.Items.Clear()
		cboPas.Items.Add(New VB6.ListBoxItem("<Valgt Kunde>", 0))
		cboPas.Items.Add(New VB6.ListBoxItem("<Alle Kunder>", 1))
		cboPas.SelectedIndex = 0
	End Sub

    ''' <summary>
    ''' Switching between one customer and all customers reloads the grid at once and replaces
    ''' strSQL.
    ''' </summary>
    Private Sub cboPas_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboPas.SelectedIndexChanged
        HentData()
    End Sub

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens frm_BetalingGiro for a part payment (bFull False) on the selected invoice, or shows
    ''' message 520 when none is selected. Either way txtID is reset and the grid reloaded. A
    ''' runtime error is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub cmdDelBet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelBet.Click
        On Error GoTo err
        Dim frm As New frm_BetalingGiro
        ' Under Option Strict Off the text is converted to a number at run time. Text that can't
        ' be converted jumps to the err label.
        If txtID.Text > 0 Then
            frm.FaktID = txtID.Text
            frm.bFull = False
            frm.ShowDialog()
        Else
            VB.MsgBox(MsgText.msgText(520), MsgBoxStyle.Information)
        End If
        txtID.Text = 0
        HentData()
        Exit Sub
err:
        VB.MsgBox(ErrorToString)
    End Sub
    ''' <summary>
    ''' Same flow as cmdDelBet_Click, but bFull is True, so frm_BetalingGiro handles a full payment.
    ''' </summary>
    Private Sub cmdFullBet_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFullBet.Click
        On Error GoTo err
        Dim frm As New frm_BetalingGiro

        If txtID.Text > 0 Then
            frm.FaktID = txtID.Text
            frm.bFull = True
            frm.ShowDialog()
        Else
            VB.MsgBox(MsgText.msgText(520), MsgBoxStyle.Information)
        End If
        txtID.Text = 0
        HentData()
        Exit Sub
err:
        VB.MsgBox(ErrorToString)
    End Sub
    ''' <summary>
    ''' Moves the selected invoice to status 2. It stamps InkassoDato, sets InkassoForfall, adds a
    ''' journal line through the shared Jr.rs and prints. An invoice already at status 2 only gets a
    ''' message.
    ''' </summary>
    Private Sub cmdInkasso_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdInkasso.Click
        Dim RS As New ADODB.Recordset
        If VB.MsgBox("Skriv inkasso på denne faktura?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
            RS.Open("Select * From Faktura Where ID=" & txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                If RS.Fields("Status").Value = 2 Then
                    VB.MsgBox("Det er sendt inkassovarsel før på denne faktura.", MsgBoxStyle.Information)
                Else
                    RS.Fields("InkassoDato").Value = dFormat(Now)
                    ' A zero Firm.InkassoDager falls back to 14 days, so InkassoDato on day 1
                    ' gives InkassoForfall on day 15. Otherwise that setting is added instead.
                    If Firm.InkassoDager = 0 Then
                        RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("InkassoDato").Value)
                    Else
                        RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, Firm.InkassoDager, RS.Fields("InkassoDato").Value)
                    End If
                    RS.Fields("Status").Value = 2
                    RS.Update()

                    If RS.State <> ADODB.ObjectStateEnum.adStateClosed Then RS.Close()
                    ' The same variable is reopened on Journal. The invoice's own journal line
                    ' (Kode oKodeFaktura) supplies KID, Tekst, FaktID and Pris for the new entry.
                    RS.Open("Select * From Journal Where FaktID=" & txtID.Text & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenForwardOnly, ADODB.LockTypeEnum.adLockReadOnly)
                    If Not RS.EOF Then
                        Jr.rs.AddNew()
                        Jr.rs.Fields("WID").Value = Wkr.ID
                        Jr.rs.Fields("KID").Value = RS.Fields("KID").Value
                        Jr.rs.Fields("Tekst").Value = "Inkassovarsel: " & RS.Fields("Tekst").Value
                        Jr.rs.Fields("Dato").Value = dFormat(Now)
                        Jr.rs.Fields("Kode").Value = oKodeInkasso
                        Jr.rs.Fields("FaktID").Value = RS.Fields("FaktID").Value
                        Jr.rs.Fields("Status").Value = "U"
                        Jr.rs.Fields("Fakturert").Value = -1
                        Jr.rs.Fields("Ant").Value = 1
                        Jr.rs.Fields("Pris").Value = RS.Fields("Pris").Value
                        Jr.rs.Fields("Hon").Value = 0
                        Jr.rs.Update()
                    End If
                    ' Printing runs only when that invoice journal line was found. True is passed
                    ' here as in the other inkasso paths, while the purring paths pass False.
                    If Not RS.EOF Then PrintPurring(RS.Fields("FaktID").Value, True, Jr.rs.Fields("KID").Value, 2)
                End If
            End If
        End If
        ' The close is guarded by State because RS may be open on either table, or never opened if
        ' the user answered No.
        If RS.State <> ADODB.ObjectStateEnum.adStateClosed Then RS.Close()
        txtID.Text = 0
    End Sub
    ''' <summary>
    ''' Moves the selected invoice to status 1 unless it already has status 1. It stamps PurreDato,
    ''' sets PurreForfall, writes a journal line and prints.
    ''' </summary>
    Private Sub cmdPurr_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPurr.Click
        If MessageBox.Show("Skriv purring på denne faktura?", AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Dim RS As New ADODB.Recordset
            Dim RS2 As ADODB.Recordset

            RS.Open("Select * From Faktura Where ID=" & txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                If RS.Fields("Status").Value = 1 Then
                    MessageBox.Show("Denne faktura er purret før.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    RS.Fields("PurreDato").Value = dFormat(Now)
                    ' A zero Firm.PurreDager falls back to 14 days, so PurreDato on day 3 gives
                    ' PurreForfall on day 17.
                    If Firm.PurreDager = 0 Then
                        RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("PurreDato").Value)
                    Else
                        RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, Firm.PurreDager, RS.Fields("PurreDato").Value)
                    End If
                    RS.Fields("Status").Value = 1
                    RS.Update()

                    RS2 = New ADODB.Recordset
                    ' Finds the invoice's own journal line (Kode oKodeFaktura). Here its Pris is
                    ' copied to the new line, while Purring and Purre use the invoice's Restbel
                    ' instead.
                    RS2.Open("Select * From Journal Where FaktID=" & txtID.Text & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS2.EOF Then
                        Dim RS3 As New ADODB.Recordset

                        ' Selecting ID=0 is expected to return no rows. The recordset serves only
                        ' as an updatable target for AddNew with the Journal columns.
                        RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        RS3.AddNew()
                        RS3.Fields("WID").Value = Wkr.ID
                        RS3.Fields("KID").Value = RS2.Fields("KID").Value
                        RS3.Fields("Tekst").Value = "Purret: " & RS2.Fields("Tekst").Value
                        RS3.Fields("Dato").Value = dFormat(Now)
                        RS3.Fields("Kode").Value = oKodePurring
                        RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                        RS3.Fields("Status").Value = "U"
                        ' -1 is the VB True value stored in the Fakturert field, the same
                        ' convention Tap uses for Betalt.
                        RS3.Fields("Fakturert").Value = -1
                        RS3.Fields("Ant").Value = 1
                        RS3.Fields("Pris").Value = RS2.Fields("Pris").Value
                        RS3.Fields("Hon").Value = 0
                        RS3.Update()
                    End If
                    If Not RS2.EOF Then PrintPurring(RS2.Fields("FaktID").Value, False, RS2.Fields("KID").Value, 2)
                End If
            End If
        End If
        txtID.Text = 0

    End Sub
    Private Sub cmdTap_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdTap.Click
        On Error GoTo err
        If txtID.Text > 0 Then
        Else
            MessageBox.Show("Velg faktura.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
        txtID.Text = 0
        HentData()
        Exit Sub
err:
        VB.MsgBox(ErrorToString)
    End Sub

    ''' <summary>
    ''' Copies Cancel out and back unchanged. Every CloseReason case is empty, so closing is never
    ''' blocked here.
    ''' </summary>
    Private Sub frm_Faktura_FormClosing(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Dim Cancel As Boolean = eventArgs.Cancel
        Select Case eventArgs.CloseReason
            Case System.Windows.Forms.CloseReason.TaskManagerClosing
            Case System.Windows.Forms.CloseReason.FormOwnerClosing
            Case System.Windows.Forms.CloseReason.WindowsShutDown
            Case System.Windows.Forms.CloseReason.MdiFormClosing
            Case System.Windows.Forms.CloseReason.UserClosing
            Case System.Windows.Forms.CloseReason.None
            Case System.Windows.Forms.CloseReason.ApplicationExitCall

        End Select
        eventArgs.Cancel = Cancel
    End Sub

    ''' <summary>
    ''' Reloads by polling rather than by direct calls. Other forms set bUpdateInnbetaling (the Tap
    ''' action also sets it), and this tick turns the flag into one HentData call before syncing the
    ''' toolbar.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Timer1.Tick
        If bUpdateInnbetaling Then
            bUpdateInnbetaling = False
            HentData()
        End If
        ' Tool 10 stays disabled while no customer is current (Kunde.ID is 0).
        If Kunde.ID = 0 Then
            Tbar.Tools(10).SharedProps.Enabled = False
        Else
            Tbar.Tools(10).SharedProps.Enabled = True
        End If
        ' Tools 1, 2, 3 and 9 are enabled only with exactly one selected row, because the actions
        ' read the single ID held in txtID. With zero rows or several rows they are disabled.
        If iGrid.SelectedItems.Count = 1 Then
            Tbar.Tools(1).SharedProps.Enabled = True
            Tbar.Tools(2).SharedProps.Enabled = True
            Tbar.Tools(3).SharedProps.Enabled = True
            Tbar.Tools(9).SharedProps.Enabled = True
        Else
            Tbar.Tools(1).SharedProps.Enabled = False
            Tbar.Tools(2).SharedProps.Enabled = False
            Tbar.Tools(3).SharedProps.Enabled = False
            Tbar.Tools(9).SharedProps.Enabled = False

        End If
        If BNum(txtID.Text) = 0 Then
        ElseIf BNum(txtID.Text) > 0 Then

        End If

        ' Served after the bUpdateInnbetaling check. When both flags are set in the same tick, the
        ' grid loads more than once.
        If bUpdate Then
            bUpdate = False
            SettCbo()
            HentData()
        End If
        ' DoEvents lets queued window messages run inside the tick, so clicks that arrived during
        ' a reload are handled before the next tick.
        System.Windows.Forms.Application.DoEvents()

    End Sub

    Private Sub cmdOCR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOCR.Click
        OpenFileDialog1.ShowDialog()
    End Sub

    ''' <summary>
    ''' SettCbo's index change triggers the first HentData. Tool 5 is hidden and disabled for this
    ''' form, and tool 4 starts disabled until iGrid_Click finds a row whose Kredit cell is 0.
    ''' </summary>
    Private Sub frm_Faktura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SettCbo()
        Tbar.Tools(5).SharedProps.Enabled = False
        Tbar.Tools(5).SharedProps.Visible = False
        Tbar.Tools(4).SharedProps.Enabled = False
    End Sub

    ''' <summary>
    ''' Dispatches on the tool's Key string, so a key renamed in the toolbar setup no longer matches
    ''' any case and the click does nothing.
    ''' </summary>
    Private Sub Tbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tbar.ToolClick
        Select Case e.Tool.Key
            Case "OCR"
                Read_OCR()
                HentData()
            Case "Full betaling"
                ' Branches on the amounts the grid click copied. A positive Hon with a negative
                ' Restbel, or a negative Hon, offers frm_Innbetaling_Avregn to settle against
                ' another open invoice of the same KID. Declining, or any other amounts, opens
                ' frm_BetalingGiro with bFull True. For example, Hon 1000 with Restbel -200 offers
                ' settlement, but Hon 1000 with Restbel 300 goes straight to payment.
                If txtID.Text > 0 Then
                    ' BNum turns the text box contents into numbers. And, unlike AndAlso,
                    ' evaluates both sides.
                    If BNum(txtHon.Text) > 0 And BNum(txtRestBel.Text) < 0 Then
                        If MessageBox.Show("Dette er en faktura med negativt restbeløp. Ønsker du å motpostere denne mot en utestående faktura?", "Motregning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim frm As New frm_Innbetaling_Avregn
                            frm.KID = BNum(txtKID.Text)
                            frm.ID = BNum(txtID.Text)
                            frm.ShowDialog()
                            HentData()
                        Else
                            Dim frm As New frm_BetalingGiro
                            frm.FaktID = txtID.Text
                            frm.bFull = True
                            frm.ShowDialog()
                            HentData()
                        End If
                    ElseIf BNum(txtHon.Text) < 0 Then
                        If MessageBox.Show("Dette er en kreditnota. Ønsker du å motpostere denne mot en utestående faktura?", "Motregning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim frm As New frm_Innbetaling_Avregn
                            frm.KID = BNum(txtKID.Text)
                            frm.ID = BNum(txtID.Text)
                            frm.ShowDialog()
                            HentData()
                        Else
                            Dim frm As New frm_BetalingGiro
                            frm.FaktID = txtID.Text
                            frm.bFull = True
                            frm.ShowDialog()
                            HentData()
                        End If
                    Else
                        Dim frm As New frm_BetalingGiro
                        frm.FaktID = txtID.Text
                        frm.bFull = True
                        frm.ShowDialog()
                        HentData()
                    End If
                Else
                    MsgBox("Velg faktura.", MsgBoxStyle.Information)
                End If
                ' Resetting txtID means a later action can't reuse this invoice without a new grid
                ' click.
                txtID.Text = 0
            Case "Delbetaling"
                ' Mirrors the Full betaling branches, with bFull False so frm_BetalingGiro records
                ' a part payment.
                If txtID.Text > 0 Then
                    If BNum(txtHon.Text) > 0 And BNum(txtRestBel.Text) < 0 Then
                        If MessageBox.Show("Dette er en faktura med negativt restbeløp. Ønsker du å motpostere denne mot en utestående faktura?", "Motregning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim frm As New frm_Innbetaling_Avregn
                            frm.KID = BNum(txtKID.Text)
                            frm.ID = BNum(txtID.Text)
                            frm.ShowDialog()
                            HentData()
                        Else
                            Dim frm As New frm_BetalingGiro
                            frm.FaktID = txtID.Text
                            frm.bFull = False
                            frm.ShowDialog()
                            HentData()
                        End If
                    ElseIf BNum(txtHon.Text) < 0 Then
                        If MessageBox.Show("Dette er en kreditnota. Ønsker du å motpostere denne mot en utestående faktura?", "Motregning", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                            Dim frm As New frm_Innbetaling_Avregn
                            frm.KID = BNum(txtKID.Text)
                            frm.ID = BNum(txtID.Text)
                            frm.ShowDialog()
                            HentData()
                        Else
                            Dim frm As New frm_BetalingGiro
                            frm.FaktID = txtID.Text
                            frm.bFull = False
                            frm.ShowDialog()
                            HentData()
                        End If
                    Else
                        Dim frm As New frm_BetalingGiro
                        frm.FaktID = txtID.Text
                        frm.bFull = False
                        frm.ShowDialog()
                        HentData()
                    End If
                Else
                    MsgBox("Velg faktura.", MsgBoxStyle.Information)
                End If
                txtID.Text = 0
            Case "Tap"
                If txtID.Text > 0 Then
                    ' Tap asks for its own confirmation and only acts when the Faktura row exists.
                    Tap(txtID.Text)
                Else
                    MessageBox.Show("Velg faktura.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                txtID.Text = 0
                HentData()
                ' Other open forms are flagged rather than refreshed directly. Each picks up its
                ' flag in its own polling, as Timer1_Tick does here with bUpdateInnbetaling.
                If CheckIfIsLoaded("Innbetaling", False) Then bUpdateInnbetaling = True
                If CheckIfIsLoaded("Notaoversikt", False) Then bUpdateNotaoversikt = True
            Case "Purring"
                ' Runs Purre on every ID that strSQL returns, meaning the whole current customer
                ' scope rather than the selected row. Purre decides per invoice whether the row is
                ' overdue enough to advance one stage.
                If MessageBox.Show("Skal det kjøres purring på forfalte faktura(er)?", "Purring", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
                    Dim RS As New ADODB.Recordset
                    RS.Open(strSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    Do Until RS.EOF
                        Purre(RS.Fields("ID").Value)
                        RS.MoveNext()
                    Loop
                    RS.Close()
                End If
                HentData()
            Case "Inkassovarsel"
                ' Inkasso acts on the invoice in txtID and resets it afterwards.
                Inkasso()
                HentData()
            Case "Lukk"
                Me.Close()
            Case "Skriv ut"
                iGridPrint.DocumentName = "Innbetalinger"
                iGridPrint.PageHeaderCenter = "Innbetalinger"
                iGridPrint.PageFooterLeft = Firm.Navn
                ' Sets the footer for the first page. iGridPrint_QueryPageSettings refreshes it as
                ' each later page is prepared.
                iGridPrint.PageFooterRight = "Side " & iGridPrint.Page + 1
                iGridPrint.FitColumns = CType(1, Janus.Windows.GridEX.FitColumnsMode)
                iGridPrint.Print()
            Case "Endre forfall"
                ' Unlike the payment actions, this does not reset txtID, so the selection stays
                ' usable after the due-date dialog closes.
                If txtID.Text > 0 Then
                    Dim FRM As New frm_Innbetaling_Forfall
                    FRM.FaktID = txtID.Text
                    FRM.ShowDialog()

                    HentData()
                Else
                    VB.MsgBox("Velg faktura.", MsgBoxStyle.Information)
                End If
            Case "Akontobetaling"
                ' An account payment opens with FaktID 0 and Akonto True, so it needs no selected
                ' invoice.
                Dim FRM As New frm_BetalingGiro
                FRM.FaktID = 0
                FRM.Akonto = True
                FRM.ShowDialog()
                HentData()
        End Select


    End Sub


    ''' <summary>
    ''' Follows the same steps as cmdPurr_Click: status 1 unless already there, PurreDato,
    ''' PurreForfall with the 14-day fallback, and a journal line. Here, though, the new line's Pris
    ''' is the invoice's Restbel rather than the invoice journal line's Pris.
    ''' </summary>
    Private Sub Purring()
        If MessageBox.Show("Skriv purring på denne faktura?", AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Dim RS As New ADODB.Recordset
            Dim RS2 As ADODB.Recordset

            RS.Open("Select * From Faktura Where ID=" & txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                If RS.Fields("Status").Value = 1 Then
                    MessageBox.Show("Denne faktura er purret før.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    RS.Fields("PurreDato").Value = dFormat(Now)
                    If Firm.PurreDager = 0 Then
                        RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("PurreDato").Value)
                    Else
                        RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, Firm.PurreDager, RS.Fields("PurreDato").Value)
                    End If
                    RS.Fields("Status").Value = 1
                    RS.Update()

                    RS2 = New ADODB.Recordset
                    RS2.Open("Select * From Journal Where FaktID=" & txtID.Text & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS2.EOF Then
                        Dim RS3 As New ADODB.Recordset

                        RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        RS3.AddNew()
                        RS3.Fields("WID").Value = Wkr.ID
                        RS3.Fields("KID").Value = RS2.Fields("KID").Value
                        RS3.Fields("Tekst").Value = "Purret: " & RS2.Fields("Tekst").Value
                        RS3.Fields("Dato").Value = dFormat(Now)
                        RS3.Fields("Kode").Value = oKodePurring
                        RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                        RS3.Fields("Status").Value = "U"
                        RS3.Fields("Fakturert").Value = -1
                        RS3.Fields("Ant").Value = 1
                        RS3.Fields("Pris").Value = RS.Fields("Restbel").Value
                        RS3.Fields("Hon").Value = 0
                        RS3.Update()
                    End If
                    PrintPurring(RS2.Fields("FaktID").Value, False, RS2.Fields("KID").Value, 2)
                End If
            End If
        End If
        txtID.Text = 0
    End Sub
    ''' <summary>
    ''' Moves the selected invoice to status 2 with an InkassoForfall fixed at 14 days after today.
    ''' It writes the journal line through the shared Jr.rs and passes 3 as the last PrintPurring
    ''' argument, where Inkasso passes 2.
    ''' </summary>
    Private Sub Inkasso2()
        Dim RS As New ADODB.Recordset
        If VB.MsgBox("Skriv inkasso på denne faktura?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
            RS.Open("Select * From Faktura Where ID=" & txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                If RS.Fields("Status").Value = 2 Then
                    MsgBox("Det er sendt inkassovarsel før på denne faktura.", MsgBoxStyle.Information)
                Else
                    RS.Fields("InkassoDato").Value = dFormat(Now)
                    RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("InkassoDato").Value)
                    RS.Fields("Status").Value = 2
                    RS.Update()

                    RS = New ADODB.Recordset
                    RS.Open("Select * From Journal Where FaktID=" & txtID.Text & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS.EOF Then
                        Jr.rs.AddNew()
                        Jr.rs.Fields("WID").Value = Wkr.ID
                        Jr.rs.Fields("KID").Value = RS.Fields("KID").Value
                        Jr.rs.Fields("Tekst").Value = "Inkasso: " & RS.Fields("Tekst").Value
                        Jr.rs.Fields("Dato").Value = dFormat(Now)
                        Jr.rs.Fields("Kode").Value = oKodeInkasso
                        Jr.rs.Fields("FaktID").Value = RS.Fields("FaktID").Value
                        Jr.rs.Fields("Status").Value = "U"
                        Jr.rs.Fields("Fakturert").Value = -1
                        Jr.rs.Fields("Ant").Value = 1
                        Jr.rs.Fields("Pris").Value = RS.Fields("Restbel").Value
                        Jr.rs.Fields("Hon").Value = 0
                        Jr.rs.Update()
                    End If
                    PrintPurring(RS.Fields("FaktID").Value, True, Jr.rs.Fields("KID").Value, 3)
                End If
            End If
        End If
        RS.Close()
        txtID.Text = 0
    End Sub

    ''' <summary>
    ''' Used by the Inkassovarsel tool. It moves the selected invoice to status 2 unless it already
    ''' has that status, always setting InkassoForfall 14 days after today whatever
    ''' Firm.InkassoDager holds. It then adds a journal line priced at Restbel and prints.
    ''' </summary>
    Private Sub Inkasso()
        If MessageBox.Show("Skriv inkasso på denne faktura?", AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = DialogResult.Yes Then
            Dim RS As New ADODB.Recordset
            Dim RS2 As ADODB.Recordset

            RS.Open("Select * From Faktura Where ID=" & txtID.Text, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not RS.EOF Then
                If RS.Fields("Status").Value = 2 Then
                    MessageBox.Show("Denne faktura er varslet for inkasso før.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    RS.Fields("InkassoDato").Value = dFormat(Now)
                    RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("InkassoDato").Value)
                    RS.Fields("Status").Value = 2
                    RS.Update()

                    RS2 = New ADODB.Recordset
                    RS2.Open("Select * From Journal Where FaktID=" & txtID.Text & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS2.EOF Then
                        Dim RS3 As New ADODB.Recordset

                        RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        RS3.AddNew()
                        RS3.Fields("WID").Value = Wkr.ID
                        RS3.Fields("KID").Value = RS2.Fields("KID").Value
                        RS3.Fields("Tekst").Value = "Inkassovarsel: " & RS2.Fields("Tekst").Value
                        RS3.Fields("Dato").Value = dFormat(Now)
                        RS3.Fields("Kode").Value = oKodeInkasso
                        RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                        RS3.Fields("Status").Value = "U"
                        RS3.Fields("Fakturert").Value = -1
                        RS3.Fields("Ant").Value = 1
                        RS3.Fields("Pris").Value = RS.Fields("Restbel").Value
                        RS3.Fields("Hon").Value = 0
                        RS3.Update()
                    End If
                    PrintPurring(RS2.Fields("FaktID").Value, True, RS2.Fields("KID").Value, 2)
                End If
            End If

        End If
        txtID.Text = 0
    End Sub


    ''' <summary>
    ''' Lets cls_LabAutoReader.ReadFile process its input and then reloads the grid. Errors are
    ''' reported with their source and this method's name instead of being raised to the toolbar
    ''' handler, which reloads once more.
    ''' </summary>
    Private Sub Read_OCR()
        On Error GoTo err
        Dim LabReader As New cls_LabAutoReader


        LabReader.ReadFile()
        LabReader = Nothing
        HentData()
        Exit Sub
err:
        VB.MsgBox(Err.Description & " " & Err.Source & " Read_OCR")

    End Sub

    ''' <summary>
    ''' Copies the selected row's cells into the text boxes the actions read. With several rows
    ''' selected, the last item in SelectedItems wins. Any exception, such as a failed cell
    ''' conversion, is swallowed so a click can't break the form.
    ''' </summary>
    Private Sub iGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iGrid.Click
        Try
            If iGrid.SelectedItems.Count >= 1 Then
                Tbar.Tools(1).SharedProps.Enabled = False
                Tbar.Tools(2).SharedProps.Enabled = False
                Tbar.Tools(3).SharedProps.Enabled = False
                Tbar.Tools(9).SharedProps.Enabled = False
            Else
                Tbar.Tools(1).SharedProps.Enabled = True
                Tbar.Tools(2).SharedProps.Enabled = True
                Tbar.Tools(3).SharedProps.Enabled = True
                Tbar.Tools(9).SharedProps.Enabled = True
            End If
            ' The toolbar state set just above is replaced by Timer1_Tick's own rule on its next
            ' tick.
            For Each selItm As Janus.Windows.GridEX.GridEXSelectedItem In iGrid.SelectedItems
                txtID.Text = selItm.GetRow.Cells(0).Value
                txtKID.Text = selItm.GetRow.Cells(9).Value
                txtHon.Text = selItm.GetRow.Cells(5).Value
                txtRestBel.Text = selItm.GetRow.Cells(6).Value
                ' Cell 15 is Kredit, so tool 4 is enabled only for rows whose Kredit is 0.
                If selItm.GetRow.Cells(15).Value = 0 Then
                    Tbar.Tools(4).SharedProps.Enabled = True
                Else
                    Tbar.Tools(4).SharedProps.Enabled = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub
    ''' <summary>
    ''' Advances one invoice by at most one stage (0 to 1, 1 to 2, 2 to 3), and never when Kredit is
    ''' nonzero. Each stage waits until the current deadline plus BankDager-1 days lies before
    ''' today. It then updates Faktura and adds a Journal line inside one transaction, and prints
    ''' after the commit.
    ''' </summary>
    Private Sub Purre(ByVal FaktID As Long)
        Dim RS As New ADODB.Recordset
        Dim RS2 As ADODB.Recordset
        RS.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not RS.EOF Then
            If RS.Fields("Kredit").Value = 0 Then
                If RS.Fields("Status").Value = 0 Then
                    ' With Forfall on day 10 and BankDager 3 the bound is day 12, so the invoice
                    ' is advanced from day 13 on. This matches the Nestepurring value HentData
                    ' shows.
                    If DateAdd(DateInterval.Day, Firm.BankDager - 1, CDate(RS.Fields("Forfall").Value)) < CDate(dFormat(Now)) Then
                        ' The Faktura update and the journal insert are committed together.
                        ' PrintPurring runs after CommitTrans, so printing sits outside the
                        ' transaction.
                        LabCon.BeginTrans()
                        RS.Fields("PurreDato").Value = dFormat(Now)
                        If Firm.PurreDager = 0 Then
                            RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("PurreDato").Value)
                        Else
                            RS.Fields("PurreForfall").Value = DateAdd(DateInterval.Day, Firm.PurreDager, RS.Fields("PurreDato").Value)
                        End If
                        RS.Fields("Status").Value = 1
                        RS.Update()
                        RS2 = New ADODB.Recordset
                        RS2.Open("Select * From Journal Where FaktID=" & FaktID & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not RS2.EOF Then
                            Dim RS3 As New ADODB.Recordset

                            RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                            RS3.AddNew()
                            RS3.Fields("WID").Value = Wkr.ID
                            RS3.Fields("KID").Value = RS2.Fields("KID").Value
                            RS3.Fields("Tekst").Value = "Purring: " & RS2.Fields("Tekst").Value
                            RS3.Fields("Dato").Value = dFormat(Now)
                            RS3.Fields("Kode").Value = oKodePurring
                            RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                            RS3.Fields("Status").Value = "U"
                            RS3.Fields("Fakturert").Value = -1
                            RS3.Fields("Ant").Value = 1
                            ' BNum turns a null or non-numeric Restbel into a number for Pris.
                            RS3.Fields("Pris").Value = BNum(RS.Fields("Restbel").Value)
                            RS3.Fields("Hon").Value = 0
                            RS3.Update()
                        End If
                        LabCon.CommitTrans()
                        If Not RS2.EOF Then PrintPurring(RS2.Fields("FaktID").Value, False, RS2.Fields("KID").Value, 0)
                    End If
                ElseIf RS.Fields("Status").Value = 1 Then
                    ' A status 1 invoice is measured from PurreForfall and goes to status 2.
                    ' InkassoForfall follows the same 14-day fallback as cmdInkasso_Click.
                    If DateAdd(DateInterval.Day, Firm.BankDager - 1, CDate(RS.Fields("PurreForfall").Value)) < CDate(dFormat(Now)) Then
                        LabCon.BeginTrans()
                        RS.Fields("InkassoDato").Value = dFormat(Now)
                        If Firm.InkassoDager = 0 Then
                            RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, 14, RS.Fields("InkassoDato").Value)
                        Else
                            RS.Fields("InkassoForfall").Value = DateAdd(DateInterval.Day, Firm.InkassoDager, RS.Fields("InkassoDato").Value)
                        End If
                        RS.Fields("Status").Value = 2
                        RS.Update()
                        RS2 = New ADODB.Recordset
                        RS2.Open("Select * From Journal Where FaktID=" & FaktID & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not RS2.EOF Then
                            Dim RS3 As New ADODB.Recordset

                            RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                            RS3.AddNew()
                            RS3.Fields("WID").Value = Wkr.ID
                            RS3.Fields("KID").Value = RS2.Fields("KID").Value
                            RS3.Fields("Tekst").Value = "Inkassovarsel: " & RS2.Fields("Tekst").Value
                            RS3.Fields("Dato").Value = dFormat(Now)
                            RS3.Fields("Kode").Value = oKodeInkasso
                            RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                            RS3.Fields("Status").Value = "U"
                            RS3.Fields("Fakturert").Value = -1
                            RS3.Fields("Ant").Value = 1
                            RS3.Fields("Pris").Value = BNum(RS.Fields("Restbel").Value)
                            RS3.Fields("Hon").Value = 0
                            RS3.Update()
                        End If
                        LabCon.CommitTrans()
                        If Not RS2.EOF Then PrintPurring(RS2.Fields("FaktID").Value, True, RS2.Fields("KID").Value, 2)

                    End If
                ElseIf RS.Fields("Status").Value = 2 Then
                    ' A status 2 invoice is measured from InkassoForfall and goes to status 3. It
                    ' gets SendtInkassoDato and a journal line with Kode oKodeSendtInkasso, and
                    ' prints through PrintInkasso instead of PrintPurring.
                    If DateAdd(DateInterval.Day, Firm.BankDager - 1, CDate(RS.Fields("InkassoForfall").Value)) < CDate(dFormat(Now)) Then
                        LabCon.BeginTrans()
                        RS.Fields("SendtInkassoDato").Value = dFormat(Now)
                        RS.Fields("Status").Value = 3
                        RS.Update()
                        RS2 = New ADODB.Recordset
                        RS2.Open("Select * From Journal Where FaktID=" & FaktID & " And Kode=" & oKodeFaktura, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        If Not RS2.EOF Then
                            Dim RS3 As New ADODB.Recordset

                            RS3.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                            RS3.AddNew()
                            RS3.Fields("WID").Value = Wkr.ID
                            RS3.Fields("KID").Value = RS2.Fields("KID").Value
                            RS3.Fields("Tekst").Value = "Oversendt til Inkasso: " & RS2.Fields("Tekst").Value
                            RS3.Fields("Dato").Value = dFormat(Now)
                            RS3.Fields("Kode").Value = oKodeSendtInkasso
                            RS3.Fields("FaktID").Value = RS2.Fields("FaktID").Value
                            RS3.Fields("Status").Value = "U"
                            RS3.Fields("Fakturert").Value = -1
                            RS3.Fields("Ant").Value = 1
                            RS3.Fields("Pris").Value = BNum(RS.Fields("Restbel").Value)
                            RS3.Fields("Hon").Value = 0
                            RS3.Update()
                        End If
                        LabCon.CommitTrans()
                        If Not RS2.EOF Then PrintInkasso(RS2.Fields("FaktID").Value, RS2.Fields("KID").Value, 3)
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Colors record rows by stage and deadline. All checks write to one format style, and a later
    ''' matching rule overrides an earlier back color, while the negative Hon rule only adds a fore
    ''' color.
    ''' </summary>
    Private Sub iGrid_FormattingRow(ByVal sender As System.Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles iGrid.FormattingRow
        If e.Row.RowType = Janus.Windows.GridEX.RowType.Record Then
            Dim FS As New Janus.Windows.GridEX.GridEXFormatStyle

            ' For status 0, cyan marks the days after Forfall but before Forfall plus BankDager,
            ' and yellow starts on that day. With Forfall on day 10 and BankDager 3, days 11 and
            ' 12 are cyan and day 13 onward is yellow, while day 10 itself stays uncolored.
            If e.Row.Cells("Status").Value = 0 AndAlso IsDate(e.Row.Cells("Forfall").Value) Then
                Dim F As Date = CDate(e.Row.Cells("Forfall").Value)
                Dim A1 As Date = DateAdd(DateInterval.Day, Firm.BankDager, CDate(e.Row.Cells("Forfall").Value))
                Dim A2 As Date = DateAdd(DateInterval.Day, Firm.BankDager, CDate(e.Row.Cells("Forfall").Value))

                If Today > F And Today < A1 Then ' nesten forfalt
                    FS.BackColor = System.Drawing.Color.Cyan
                    e.Row.RowStyle = FS
                End If
                If Today >= A2 Then 'forfalt
                    FS.BackColor = System.Drawing.Color.Yellow
                    e.Row.RowStyle = FS
                End If
            End If
            ' The PurreForfall cell here holds the string HentData formatted. Red starts at
            ' PurreForfall plus BankDager, and every earlier day, including before PurreForfall,
            ' is cyan.
            If e.Row.Cells("Status").Value = 1 AndAlso IsDate(e.Row.Cells("PurreForfall").Value) Then
                Dim F As Date = CDate(e.Row.Cells("PurreForfall").Value)
                Dim A1 As Date = DateAdd(DateInterval.Day, Firm.BankDager - 1, CDate(e.Row.Cells("PurreForfall").Value))
                Dim A2 As Date = DateAdd(DateInterval.Day, Firm.BankDager, CDate(e.Row.Cells("PurreForfall").Value))

                If Today >= A2 Then 'forfalt
                    FS.BackColor = System.Drawing.Color.Red
                    e.Row.RowStyle = FS
                Else
                    FS.BackColor = System.Drawing.Color.Cyan
                    e.Row.RowStyle = FS
                End If
            End If
            ' Greater than or equal includes status 3, so rows already handed on stay magenta once
            ' InkassoForfall plus BankDager is reached.
            If e.Row.Cells("Status").Value >= 2 AndAlso IsDate(e.Row.Cells("InkassoForfall").Value) Then
                Dim F As Date = CDate(e.Row.Cells("InkassoForfall").Value)
                Dim A1 As Date = DateAdd(DateInterval.Day, Firm.BankDager - 1, CDate(e.Row.Cells("InkassoForfall").Value))
                Dim A2 As Date = DateAdd(DateInterval.Day, Firm.BankDager, CDate(e.Row.Cells("InkassoForfall").Value))

                If Today >= A2 Then 'forfalt
                    FS.BackColor = System.Drawing.Color.Magenta
                    e.Row.RowStyle = FS
                Else
                    FS.BackColor = System.Drawing.Color.Cyan
                    e.Row.RowStyle = FS
                End If
            End If
            ' Fore color is set on the same style object, so a negative Hon row keeps any back
            ' color chosen above.
            If e.Row.Cells("Hon").Value < 0 Then
                FS.ForeColor = System.Drawing.Color.Red
                e.Row.RowStyle = FS
            End If
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' Writes off an invoice. It zeroes RestBel, marks it Betalt and stamps BetDato. It moves each
    ''' TSkjema row linked through its journal lines to Ordrestatus.nFaktTap and adds a journal line
    ''' for the written-off amount. With FaktID 0 or no matching row nothing happens, and the
    ''' default answer of the prompt is No.
    ''' </summary>
    Private Sub Tap(ByVal FaktID As Long)
        Dim RS As ADODB.Recordset
        Dim RS2 As ADODB.Recordset
        Dim RV As Double
        If FaktID > 0 Then
            RS = New ADODB.Recordset
            RS.Open("Select * From Faktura Where ID=" & FaktID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

            If Not RS.EOF Then
                If MessageBox.Show("Ønsker du å tapsføre denne faktura?", "Tap?", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    ' The remaining amount is kept before RestBel is zeroed, because the journal
                    ' text and amounts below need it.
                    RV = RS.Fields("RestBel").Value
                    RS.Fields("RestBel").Value = 0
                    ' Once Betalt is -1, the row no longer matches HentData's Betalt = 0 filter
                    ' and leaves the grid on the next reload.
                    RS.Fields("Betalt").Value = -1
                    RS.Fields("BetDato").Value = dFormat(Now)
                    RS.Update()
                    RS2 = New ADODB.Recordset
                    ' Journal lines with Kode oKodeTSkjema point at TSkjema rows through
                    ' TSkjemaID. Each one is updated with a separate SQL statement.
                    RS2.Open("Select * From Journal Where FaktID=" & RS.Fields("ID").Value & " And Kode=" & oKodeTSkjema, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not RS2.EOF Then
                        Do Until RS2.EOF
                            LabCon.Execute("Update TSkjema Set StatusID=" & Ordrestatus.nFaktTap & " Where ID=" & RS2.Fields("TSkjemaID").Value)
                            RS2.MoveNext()
                        Loop
                    End If
                    Jr.rs.AddNew()
                    Jr.rs.Fields("WID").Value = Wkr.ID
                    Jr.rs.Fields("KID").Value = RS.Fields("KID").Value
                    Jr.rs.Fields("Kode").Value = oKodeTap
                    ' For Nr 1001 and RV 1500 the text reads "Tapsføring for faktura nr. 1001 Kr
                    ' 1500.00" plus today's formatted date, since the "Fixed" format gives two
                    ' decimals.
                    Jr.rs.Fields("Tekst").Value = "Tapsføring for faktura nr. " & RS.Fields("Nr").Value & " Kr " & VB6.Format(RV, "Fixed") & " " & dFormat(Now)
                    Jr.rs.Fields("FaktID").Value = FaktID
                    Jr.rs.Fields("Status").Value = "B"
                    Jr.rs.Fields("Fakturert").Value = -1
                    Jr.rs.Fields("Dato").Value = dFormat(Now)
                    ' Pris and Hon carry the negative of RV, so a written-off 1500 is booked as
                    ' -1500.
                    Jr.rs.Fields("Pris").Value = RV * -1
                    Jr.rs.Fields("Hon").Value = RV * -1
                    Jr.rs.Fields("Ant").Value = 1
                    Jr.rs.Update()
                End If
            End If
        End If
    End Sub

	''' <summary>
	''' Raised as each page is prepared, so the footer shows that page's number, one more than
	''' iGridPrint.Page.
	''' </summary>
	Private Sub iGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles iGridPrint.QueryPageSettings
		iGridPrint.PageFooterRight = "Side " & iGridPrint.Page + 1
	End Sub
End Class
