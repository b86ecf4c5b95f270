' Shows orders from the TSkjema table in a grid, filtered by status and customer, and offers
' toolbar actions to soft-delete, credit, open, reprint the invoice for, or print the list. On
' load, Set_cbo fills both filter combos and the saved status index is restored before Loaded is
' set, so that HentData runs only once. A grid click copies the chosen row's ID and StatusID into
' txtID and txtStatusID. Those boxes are the selection state that every toolbar action reads and
' that the timer reads to enable tools. LagKreditnota builds a credit note in one transaction: it
' copies the order, its journal lines and their material lines, with amounts negated.
#Region "Usings..."
Imports System.Data.OleDb
Imports Infragistics.Win.UltraWinToolbars
Imports Janus.Windows.GridEX
Imports System.Drawing.Printing

#End Region

Public Class frm_NotaOversikt
    Inherits System.Windows.Forms.Form

    Public bUpdate As Boolean = False

    ''' <summary>
    ''' Stays False while the combos are filled and the saved filter is restored, so their
    ''' SelectedIndexChanged handlers neither query nor save the setting during load.
    ''' </summary>
    Private Loaded As Boolean = False

#Region "Windows Form Designer generated code "
    Public Sub New()
        InitializeComponent()
    End Sub
#End Region

    ''' <summary>
    ''' Closes the form; no data is saved here.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

#Region "On Load,Activated, Deactivate"
    Private Sub frm_NotaOversikt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.oGrid.Dock = DockStyle.Fill
        Loaded = False
        Set_cbo()

        ' The saved value is a combo index, not a status ID. A missing setting gives 0 ("<Vis
        ' alle>"), and a negative stored value is clamped to 0.
        Me.cboStatus.SelectedIndex = IIf(BNum(GetSetting(AppName, "Notaoversikt", "Filter", 0)) < 0, 0, BNum(GetSetting(AppName, "Notaoversikt", "Filter", 0)))

        Loaded = True
        ' The single initial query, run after Loaded is set and both combos hold their final
        ' selection.
        HentData()
    End Sub
#End Region

#Region "Funksjoner..."

#End Region

#Region "Kontroll events..."
    ''' <summary>
    ''' Opens the order in txtID modally and clears the selection once that dialog closes. An ID of
    ''' 0 or less only shows a prompt.
    ''' </summary>
    Private Sub cmdVisNota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If CDbl(Me.txtID.Text) > 0 Then
            Dim oNota As New frm_Nota
            oNota.ID = CLng(Me.txtID.Text)
            oNota.ShowDialog()
            Me.txtID.Text = 0
        Else
            MessageBox.Show("Velg ordre du vil vise!", "Velg ordre")

        End If
    End Sub

#End Region

#Region "Meny events..."
    Private Sub Tbar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tbar.ToolClick
        Select Case e.Tool.Key
            Case "Slett Nota"
                ' Deletion is allowed only for an order that is selected and whose status is below
                ' nFakturert. Invoiced, paid and credited orders must go through crediting
                ' instead.
                If BNum(Me.txtID.Text) > 0 And BNum(Me.txtStatusID.Text) < Ordrestatus.nFakturert Then

                    If MessageBox.Show("Ønsker du å slette denne ordre?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' The order is not removed. Its status becomes nSlettet, which the default
                        ' list filters out, and its Timebok rows are deleted in the same
                        ' transaction.
                        LabCon.BeginTrans()
                        LabCon.Execute("Update TSkjema set StatusID=" & Ordrestatus.nSlettet & " Where ID=" & Me.txtID.Text)
                        LabCon.Execute("Delete From Timebok Where TSkjemaID=" & BNum(Me.txtID.Text))

                        LabCon.CommitTrans()
                        ' Refreshes so the deleted order drops out of the list, then clears the
                        ' selection so the next action cannot reuse the stale ID.
                        HentData()
                        Me.txtID.Text = 0
                        Me.txtStatusID.Text = 0
                    End If
                Else
                    MessageBox.Show("Velg ordre du vil slette.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Case "Krediter Nota"
                ' Crediting applies only to orders whose status is nFakturert or nFaktBetalt. This
                ' mirrors the opposite of the delete rule.
                If BNum(Me.txtID.Text) > 0 And (BNum(Me.txtStatusID.Text) = Ordrestatus.nFakturert Or BNum(Me.txtStatusID.Text) = Ordrestatus.nFaktBetalt) Then
                    If MessageBox.Show("Ønsker du å kreditere denne ordre?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                        ' LagKreditnota returns the new credit note's ID, or 0 if the order row
                        ' was not found. The result is stored in the shared Ordre.ID as well.
                        Ordre.ID = LagKreditnota(CLng(Me.txtID.Text))
                        If Ordre.ID > 0 Then
                            Dim ofrm As New frm_Nota
                            ofrm.Tag = "Ordre" & Ordre.ID
                            ofrm.ID = Ordre.ID
                            ofrm.IsKreditNota = True
                            ofrm.Focus()
                            ' Opens the new credit note modally, so the list refresh below runs
                            ' only after the user closes it.
                            ofrm.ShowDialog()
                            HentData()
                            Me.txtID.Text = 0
                            Me.txtStatusID.Text = 0
                        End If
                    End If
                Else
                    MessageBox.Show("Velg ordre du vil kreditere.", "", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End If
            Case "Ny kredittnota"

            Case "Vis Nota"
                If CDbl(Me.txtID.Text) > 0 Then
                    ' The tag "Ordre<ID>" is the key passed to CheckIfIsLoaded, and the new form
                    ' gets the same tag, so later calls for the same order use a matching key.
                    If Not CheckIfIsLoaded("Ordre" & Me.txtID.Text, True) Then
                        Dim oNota As New frm_Nota
                        ' The new order form is parented to the first form in
                        ' Application.OpenForms.
                        oNota.MdiParent = System.Windows.Forms.Application.OpenForms(0)
                        oNota.Tag = "Ordre" & Me.txtID.Text
                        oNota.ID = CLng(Me.txtID.Text)
                        oNota.Show()
                        HentData()
                        Me.txtID.Text = 0
                        Me.txtStatusID.Text = 0
                    End If
                Else
                    MessageBox.Show("Velg ordre du vil vise!", "Velg Ordre")
                End If
            Case "Lukk"
                Me.Close()
            Case "Oppdater"
                HentData()
                Me.txtID.Text = 0
                Me.txtStatusID.Text = 0
            Case "Fakturakopi"
                ' An order with no invoice yields 0 or less here, and then nothing is printed.
                Dim faktid As Long = Skjema.FaktIDAvSkjemaID(CLng(Me.txtID.Text))
                If faktid > 0 Then
                    Cursor.Current = Cursors.WaitCursor
                    ' Credited orders pass False as the third PrintFaktura argument; every other
                    ' status passes True.
                    If GetNotaStatus(CLng(Me.txtID.Text)) = Ordrestatus.nKreditert Then
                        PrintFaktura(faktid, True, False, True, False)
                    Else
                        PrintFaktura(faktid, True, True, True, False)
                    End If
                    Cursor.Current = Cursors.Default
                End If
            Case "Print grid"
                Me.oGridPrint.DocumentName = "Ordreoversikt"
                Me.oGridPrint.PageHeaderCenter = "Ordreoversikt"
                Me.oGridPrint.PageFooterLeft = Firm.Navn
                ' Sets the footer for the first page; QueryPageSettings updates it for each later
                ' page.
                Me.oGridPrint.PageFooterRight = "Side " & (Me.oGridPrint.Page + 1)
                Me.oGridPrint.DefaultPageSettings.Landscape = True
                Me.oGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
                Me.oGridPrint.Print()
        End Select
    End Sub
#End Region

#Region "Funksjoner..."
    ''' <summary>
    ''' Builds the customer filter, then the status filter, into one SQL string, loads it through an
    ''' ADODB recordset and binds the result to the grid. Each filter falls back to no filtering,
    ''' with a message, if reading its combo throws.
    ''' </summary>
    Private Sub HentData()
        Dim sKunde As String
        Try
            ' Value 1 is "<Alle Kunder>". Value 0 is "<Valgt Kunde>", which filters by the global
            ' Kunde.ID only when it is positive: Kunde.ID 42 gives "TSkjema.KID =42", and
            ' otherwise the filter is ">0".
            If Me.cboKunde.Items(Me.cboKunde.SelectedIndex).Value = 1 Then
                sKunde = ">0"
            ElseIf Kunde.ID > 0 Then
                sKunde = "=" & Kunde.ID
            Else
                sKunde = ">0"
            End If
        Catch ex As Exception
            sKunde = ">0"
            MessageBox.Show("En feil oppsto. Ordreoversikt kjører uten kundefiltrering", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Dim sql As String
        Try
            ' No selection is treated as "<Vis alle>" so the Items lookup below has a valid index.
            If Me.cboStatus.SelectedIndex < 0 Then
                Me.cboStatus.SelectedIndex = 0
            End If

            ' Value 0 lists every order with a positive status except deleted ones. Any other
            ' value matches that exact StatusID, so choosing the deleted status in the combo does
            ' show deleted orders.
            If Me.cboStatus.Items(Me.cboStatus.SelectedIndex).Value = 0 Then
                ' The left joins keep orders that have no invoice, worker, customer or status row;
                ' those columns come back as nulls. Newest job numbers come first.
                sql = "SELECT TSkjema.ID, TSkjema.KID, TSkjema.JobbNr, TSkjema.Arbeid, TSkjema.PasNavn, Kontakt.Firma, TSkjema.[Sum], " & _
                        "TSkjema.Innmeldt, TSkjema.Ferdig, TSkjema.Provet, OrdreStatus.Status, TSkjema.StatusID, TSkjema.Referanse, Worker.Navn, " & _
                         "Faktura.Nr " & _
                        "FROM TSkjema LEFT OUTER JOIN " & _
                        "Faktura ON TSkjema.FaktID = Faktura.ID LEFT OUTER JOIN " & _
                        "Worker ON TSkjema.WID = Worker.ID LEFT OUTER JOIN " & _
                        "Kontakt ON TSkjema.KID = Kontakt.ID LEFT OUTER JOIN " & _
                        "OrdreStatus ON TSkjema.StatusID = OrdreStatus.StatusID " & _
                        "WHERE (TSkjema.StatusID > 0) AND TSkjema.StatusID <> " & Ordrestatus.nSlettet & _
                        " AND TSkjema.KID " & sKunde & " ORDER BY TSkjema.JobbNr DESC"
            Else
                sql = "SELECT TSkjema.ID, TSkjema.KID, TSkjema.JobbNr, TSkjema.Arbeid, TSkjema.PasNavn, Kontakt.Firma, TSkjema.[Sum], " & _
                         "TSkjema.Innmeldt, TSkjema.Ferdig, TSkjema.Provet, OrdreStatus.Status, TSkjema.StatusID, TSkjema.Referanse, Worker.Navn, " & _
                          "Faktura.Nr " & _
                         "FROM TSkjema LEFT OUTER JOIN " & _
                         "Faktura ON TSkjema.FaktID = Faktura.ID LEFT OUTER JOIN " & _
                         "Worker ON TSkjema.WID = Worker.ID LEFT OUTER JOIN " & _
                         "Kontakt ON TSkjema.KID = Kontakt.ID LEFT OUTER JOIN " & _
                         "OrdreStatus ON TSkjema.StatusID = OrdreStatus.StatusID " & _
                         "WHERE (TSkjema.StatusID = " & Me.cboStatus.Items(Me.cboStatus.SelectedIndex).Value & ")" & _
                         " AND TSkjema.KID " & sKunde & " ORDER BY TSkjema.JobbNr DESC"
            End If
        Catch ex As Exception
            ' The fallback query used when the status combo cannot be read is the same as the
            ' "<Vis alle>" query.
            sql = "SELECT TSkjema.ID, TSkjema.KID, TSkjema.JobbNr, TSkjema.Arbeid, TSkjema.PasNavn, Kontakt.Firma, TSkjema.[Sum], " & _
                           "TSkjema.Innmeldt, TSkjema.Ferdig, TSkjema.Provet, OrdreStatus.Status, TSkjema.StatusID, TSkjema.Referanse, Worker.Navn, " & _
                            "Faktura.Nr " & _
                           "FROM TSkjema LEFT OUTER JOIN " & _
                           "Faktura ON TSkjema.FaktID = Faktura.ID LEFT OUTER JOIN " & _
                           "Worker ON TSkjema.WID = Worker.ID LEFT OUTER JOIN " & _
                           "Kontakt ON TSkjema.KID = Kontakt.ID LEFT OUTER JOIN " & _
                           "OrdreStatus ON TSkjema.StatusID = OrdreStatus.StatusID " & _
                           "WHERE (TSkjema.StatusID > 0) AND TSkjema.StatusID <> " & Ordrestatus.nSlettet & _
                           " AND TSkjema.KID " & sKunde & " ORDER BY TSkjema.JobbNr DESC"
            MessageBox.Show("En feil oppsto. Ordreoversikt kjører uten statusfiltrering", "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Try

            Dim orsOrders As ADODB.Recordset = New ADODB.Recordset
            ' A keyset cursor with optimistic locking on the shared connection LabCon.
            orsOrders.Open(sql, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)


            ' OleDbDataAdapter.Fill accepts an ADO Recordset directly and copies its rows into the
            ' "result" table, which the GridEX then binds to.
            Dim dataadapter As New OleDbDataAdapter
            Dim dataset As New DataSet
            'Fill the DataSet with data in the RecordSet
            dataadapter.Fill(dataset, orsOrders, "result")
            ' Set the GridEx DataSource
            Me.oGrid.DataSource = (dataset.Tables("result"))

        Catch ex As Exception
            MessageBox.Show(ex.ToString, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Polls two things: the global bUpdateNotaoversikt flag for a requested refresh, and the
    ''' selected status for which toolbar tools to enable.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If bUpdateNotaoversikt Then
            ' The flag is cleared before the query, so each request causes exactly one refresh.
            bUpdateNotaoversikt = False
            HentData()
        End If
        ' Tools(0) is enabled only for statuses before invoicing, and Tools(1) for nFakturert and
        ' nFaktBetalt. This matches the guards of the delete and credit actions. For nFaktBetalt,
        ' Tools(0) keeps whatever state the previous tick left it in.
        Select Case BNum(Me.txtStatusID.Text)
            Case Ordrestatus.nFakturert
                Me.Tbar.Tools(0).SharedProps.Enabled = False
                Me.Tbar.Tools(1).SharedProps.Enabled = True
            Case Ordrestatus.nKreditert
                Me.Tbar.Tools(0).SharedProps.Enabled = False
                Me.Tbar.Tools(1).SharedProps.Enabled = False
            Case Ordrestatus.nInnmeldt, Ordrestatus.nPaabegynt, Ordrestatus.nKlarTilFakturering, Ordrestatus.nPrisTilbud, Ordrestatus.nOmgjoring
                Me.Tbar.Tools(0).SharedProps.Enabled = True
                Me.Tbar.Tools(1).SharedProps.Enabled = False
            Case Ordrestatus.nFaktBetalt '? Ikke helt sikker her....
                Me.Tbar.Tools(1).SharedProps.Enabled = True
            Case Else
                Me.Tbar.Tools(0).SharedProps.Enabled = False
                Me.Tbar.Tools(1).SharedProps.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' The status combo gets "&lt;Vis alle&gt;" with value 0, followed by each OrdreStatus row in
    ''' StatusID order. Its index therefore differs from StatusID, and the value is what HentData
    ''' filters on.
    ''' </summary>
    Private Sub Set_cbo()
        Dim StatusDs As New ADODB.Recordset
        StatusDs.Open("Select * From OrdreStatus Order By StatusID", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        With Me.cboStatus.Items
            .Clear()
            .Add("<Vis alle>", 0)
            While StatusDs.EOF = False
                .Add(StatusDs("Status").Value, StatusDs("StatusID").Value)
                StatusDs.MoveNext()
            End While
        End With
        StatusDs.Close()

        Me.cboStatus.SelectedIndex = 0
        ' The customer combo values are read by HentData: 1 means all customers, and 0 means the
        ' current Kunde.ID.
        With Me.cboKunde.Items
            .Clear()
            .Add("<Alle Kunder>", 1)
            .Add("<Valgt Kunde>", 0)
        End With
        Me.cboKunde.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Marks order ID as credited and creates a mirror order with negated amounts. It copies the
    ''' order's first TSkjema journal line and all its goods lines with their material lines.
    ''' Everything runs in one transaction and returns the new order ID, or 0 without changing
    ''' anything if ID does not exist.
    ''' </summary>
    Private Function LagKreditnota(ByVal ID As Long) As Long

        'Dette skal gjøres:

        '.Kopier ordreposter
        '.Oppdater ordre med kreditert ordre, og sett kredit ordre til kreditert
        '.Lag kreditnota ordre
        '.Oppdater kreditnota ordre med Kreditert ordre nummer
        '.Oppdater kreditnota ordre med kreditert faktura nummer (0 ikke laget faktura)

        '.Bind kreditnota ordre og kreditert ordre

        '.Vis kreditnota ordre til brukeren


        Dim FaktID As Long = 0
        ' Both the new order and every copied journal line get this job number.
        Dim nJobbNr As Integer
        Dim KNID As Long = 0
        ' The discount percentage from SamleFaktura for this order. It is 0 when the order has no
        ' SamleFaktura row, and then the recalculation further down is skipped.
        Dim RabPro As Integer = 0

        Dim SamFaktDs As New ADODB.Recordset
        SamFaktDs.Open("Select ID,RabPro From SamleFaktura Where OrdreID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If Not SamFaktDs.EOF Then
            RabPro = BNum(SamFaktDs("RabPro").Value)
        Else
            RabPro = 0
        End If


        Dim tskjemaDs As New ADODB.Recordset
        tskjemaDs.Open("Select * From TSkjema Where ID=" & ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If Not tskjemaDs.EOF Then
            ' The transaction starts only after the order is found, so the early return of 0
            ' leaves no transaction open.
            LabCon.BeginTrans()
            'Oppdater ordre
            tskjemaDs("StatusID").Value = Ordrestatus.nKreditert
            Dim KID As Long = tskjemaDs("KID").Value
            tskjemaDs.Update()

            'Neste jobbnr
            nJobbNr = NesteJobb()

            'Opprett ny ordre (Kreditnota)
            Dim KreditNotaDs As New ADODB.Recordset
            ' No row is expected to have ID 0, so this opens an empty recordset with TSkjema's
            ' columns that AddNew can fill. Because both recordsets are "Select *" on the same
            ' table, index i names the same column in each.
            KreditNotaDs.Open("Select * From TSkjema Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            KreditNotaDs.AddNew()
            For i As Int16 = 0 To (tskjemaDs.Fields.Count - 1)
                If tskjemaDs.Fields(i).Name <> "ID" Then
                    ' Null source fields are skipped and keep the new row's defaults. This also
                    ' skips any special assignment below for that field.
                    If Not IsDBNull(tskjemaDs.Fields(i).Value) Then
                        If tskjemaDs.Fields(i).Name = "StatusID" Then
                            KreditNotaDs.Fields(i).Value = Ordrestatus.nKreditNota
                        ElseIf tskjemaDs.Fields(i).Name = "KID" Then
                            KreditNotaDs.Fields(i).Value = KID
                        ElseIf tskjemaDs.Fields(i).Name = "FaktID" Then
                            KreditNotaDs.Fields(i).Value = 0
                        ElseIf tskjemaDs.Fields(i).Name = "Sum" Then
                            ' The total is negated, so an order of 1500 gives a credit note of
                            ' -1500.
                            KreditNotaDs.Fields(i).Value = (tskjemaDs.Fields(i).Value * -1)
                        ElseIf tskjemaDs.Fields(i).Name = "Innmeldt" Then
                            KreditNotaDs.Fields(i).Value = dFormat(Now)
                        ElseIf tskjemaDs.Fields(i).Name = "WID" Then
                            KreditNotaDs.Fields(i).Value = Wkr.ID
                        ElseIf tskjemaDs.Fields(i).Name = "JobbNr" Then
                            KreditNotaDs.Fields(i).Value = nJobbNr
                        ElseIf tskjemaDs.Fields(i).Name = "KreditertFaktID" Then
                            ' FaktID stays 0 throughout this method, so KreditertFaktID is written
                            ' as 0.
                            KreditNotaDs.Fields(i).Value = FaktID
                        ElseIf tskjemaDs.Fields(i).Name = "KreditertOrdreID" Then
                            ' Links the credit note back to the credited order.
                            KreditNotaDs.Fields(i).Value = ID
                        ElseIf tskjemaDs.Fields(i).Name = "StandardOrdre" Then
                            KreditNotaDs.Fields(i).Value = 0
                        Else
                            KreditNotaDs.Fields(i).Value = tskjemaDs.Fields(i).Value
                        End If
                    End If
                End If
            Next
            KreditNotaDs.Update()
            ' The new ID is read after Update, once the row has been saved.
            KNID = KreditNotaDs("ID").Value

            'Loop journalposter.
            '-Matr.
            '-PerOresTillegg

            Dim JournalDs As New ADODB.Recordset
            JournalDs.Open("Select * From Journal Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Dim jourDs As New ADODB.Recordset
            jourDs.Open("Select * From Journal Where Kode=" & oKodeTSkjema & " And TSkjemaID=" & tskjemaDs.Fields("ID").Value, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' Only the first journal row with Kode oKodeTSkjema is copied, because this branch
            ' does not loop.
            If Not jourDs.EOF Then
                JournalDs.AddNew()
                For i As Int16 = 0 To (jourDs.Fields.Count - 1)
                    If jourDs.Fields(i).Name <> "ID" Then
                        If Not IsDBNull(jourDs.Fields(i).Value) Then
                            If jourDs.Fields(i).Name = "Fakturert" Then
                                JournalDs.Fields(i).Value = 0
                            ElseIf jourDs.Fields(i).Name = "Dato" Then
                                JournalDs.Fields(i).Value = dFormat(Now)
                            ElseIf jourDs.Fields(i).Name = "FaktID" Then
                                ' When the original order was invoiced, the copy's LinkID takes
                                ' the source line's FaktID; then FaktID itself is reset to 0.
                                If BNum(tskjemaDs.Fields("FaktID").Value) > 0 Then JournalDs.Fields("LinkID").Value = jourDs.Fields("FaktID").Value
                                JournalDs.Fields(i).Value = 0
                            ElseIf jourDs.Fields(i).Name = "TSkjemaID" Then
                                JournalDs.Fields(i).Value = KreditNotaDs.Fields("ID").Value
                            ElseIf jourDs.Fields(i).Name = "WID" Then
                                JournalDs.Fields(i).Value = Wkr.ID
                            ElseIf jourDs.Fields(i).Name = "Tekst" Then
                                JournalDs.Fields(i).Value = "Kreditert ordre nr. " & nJobbNr
                            ElseIf jourDs.Fields(i).Name = "JobbNr" Then
                                JournalDs.Fields(i).Value = nJobbNr
                            ElseIf jourDs.Fields(i).Name = "LinkID" Then


                            Else

                                JournalDs.Fields(i).Value = jourDs.Fields(i).Value
                            End If
                        End If
                    End If
                Next
                JournalDs.Update()
            End If


            jourDs = New ADODB.Recordset
            ' Every goods line of the original order is copied. Each copy points at the credit
            ' note and the new job number.
            jourDs.Open("Select * From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & tskjemaDs.Fields("ID").Value, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not jourDs.EOF Then
                Do While Not jourDs.EOF
                    JournalDs.AddNew()
                    For i As Int16 = 0 To (jourDs.Fields.Count - 1)
                        If jourDs.Fields(i).Name <> "ID" Then
                            If Not IsDBNull(jourDs.Fields(i).Value) Then
                                If jourDs.Fields(i).Name = "Fakturert" Then
                                    JournalDs.Fields(i).Value = 0
                                ElseIf jourDs.Fields(i).Name = "Dato" Then
                                    JournalDs.Fields(i).Value = dFormat(Now)
                                ElseIf jourDs.Fields(i).Name = "Ant" Then
                                    ' Quantity, amount and VAT are negated. The discount
                                    ' percentage is kept, so the line mirrors the original.
                                    JournalDs.Fields(i).Value = (jourDs.Fields(i).Value * -1)
                                ElseIf jourDs.Fields(i).Name = "Hon" Then
                                    JournalDs.Fields(i).Value = (jourDs.Fields(i).Value * -1)
                                ElseIf jourDs.Fields(i).Name = "MvaBel" Then
                                    JournalDs.Fields(i).Value = (jourDs.Fields(i).Value * -1)
                                ElseIf jourDs.Fields(i).Name = "Rabatt" Then
                                    JournalDs.Fields(i).Value = jourDs.Fields(i).Value
                                ElseIf jourDs.Fields(i).Name = "FaktID" Then
                                    JournalDs.Fields(i).Value = 0
                                ElseIf jourDs.Fields(i).Name = "TSkjemaID" Then
                                    JournalDs.Fields(i).Value = KreditNotaDs.Fields("ID").Value
                                ElseIf jourDs.Fields(i).Name = "WID" Then
                                    JournalDs.Fields(i).Value = Wkr.ID
                                ElseIf jourDs.Fields(i).Name = "JobbNr" Then
                                    JournalDs.Fields(i).Value = nJobbNr
                                Else
                                    JournalDs.Fields(i).Value = jourDs.Fields(i).Value
                                End If
                            End If
                        End If
                    Next
                    JournalDs.Update()
                    ' An existing discount is removed and the unit price is re-derived from the
                    ' negated amount. For example, Hon -900 and Ant -2 give Pris 450.
                    If JournalDs.Fields("Rabatt").Value > 0 Then
                        JournalDs.Fields("Rabatt").Value = 0
                        JournalDs.Fields("Pris").Value = JournalDs.Fields("Hon").Value / JournalDs.Fields("Ant").Value
                        JournalDs.Update()
                    End If
                    ' Applies the SamleFaktura discount instead. With Ant -2, Pris 450 and RabPro
                    ' 10, Hon becomes -900 - (-900/100*10) = -810.
                    If RabPro > 0 Then
                        JournalDs.Fields("ProduktPris").Value = 1
                        JournalDs.Fields("Rabatt").Value = RabPro
                        JournalDs.Fields("Hon").Value = BNum(JournalDs.Fields("Ant").Value) * BNum(JournalDs.Fields("Pris").Value) - (BNum(JournalDs.Fields("Ant").Value) * BNum(JournalDs.Fields("Pris").Value) / 100 * BNum(JournalDs.Fields("Rabatt").Value))

                        ' VAT follows the recalculated amount; a MvaSats of 25 turns -810 into
                        ' -202.5.
                        JournalDs.Fields("MvaBel").Value = (JournalDs.Fields("Hon").Value / 100 * JournalDs.Fields("MvaSats").Value)

                        JournalDs.Update()
                    End If

                    Dim MatrDs As New ADODB.Recordset
                    ' Material rows are tied to a journal line through LinkID. They are re-linked
                    ' to the journal row just saved, whose ID is available after Update.
                    MatrDs.Open("Select * From JournalMatr Where LinkID=" & jourDs.Fields("ID").Value, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    If Not MatrDs.EOF Then
                        Dim KreditMatrDs As New ADODB.Recordset
                        KreditMatrDs.Open("Select * From JournalMatr Where ID=0", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                        Do While Not MatrDs.EOF
                            KreditMatrDs.AddNew()
                            For i As Int16 = 0 To (MatrDs.Fields.Count - 1)
                                If MatrDs.Fields(i).Name <> "ID" Then
                                    If Not IsDBNull(MatrDs.Fields(i).Value) Then
                                        If MatrDs.Fields(i).Name = "Ant" Then
                                            ' Only the material quantity is negated; the other
                                            ' values are copied unchanged, apart from the links
                                            ' and the worker.
                                            KreditMatrDs.Fields(i).Value = (MatrDs.Fields(i).Value * -1)
                                        ElseIf MatrDs.Fields(i).Name = "TSkjemaID" Then
                                            KreditMatrDs.Fields(i).Value = KreditNotaDs.Fields("ID").Value
                                        ElseIf MatrDs.Fields(i).Name = "LinkID" Then
                                            KreditMatrDs.Fields(i).Value = JournalDs.Fields("ID").Value
                                        ElseIf MatrDs.Fields(i).Name = "WID" Then
                                            KreditMatrDs.Fields(i).Value = Wkr.ID
                                        Else
                                            KreditMatrDs.Fields(i).Value = MatrDs.Fields(i).Value
                                        End If
                                    End If
                                End If
                            Next
                            KreditMatrDs.Update()
                            MatrDs.MoveNext()
                        Loop
                    End If
                    jourDs.MoveNext()
                Loop
            End If

            ' The commit happens only after the order, its journal lines and its materials have
            ' all been written.
            LabCon.CommitTrans()
            Return KNID
        End If
        Return 0
    End Function

#Region "Grid Events..."
    ''' <summary>
    ''' Copies the ID (grid column 0, the first column of HentData's query) and StatusID into the
    ''' selection boxes. When several rows are selected, the last one wins.
    ''' </summary>
    Private Sub oGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles oGrid.Click
        Dim oGridItem As GridEXSelectedItem
        For Each oGridItem In Me.oGrid.SelectedItems
            Me.txtID.Text = oGridItem.GetRow.Cells(0).Value
            Me.txtStatusID.Text = oGridItem.GetRow.Cells("StatusID").Value
        Next
    End Sub
    ''' <summary>
    ''' Opens each selected order as a non-modal MDI child unless CheckIfIsLoaded reports it already
    ''' open. Afterwards txtID is reset while txtStatusID keeps the row's status.
    ''' </summary>
    Private Sub oGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles oGrid.DoubleClick
        Dim oNota As New frm_Nota
        Dim oGridItem As GridEXSelectedItem
        For Each oGridItem In Me.oGrid.SelectedItems
            Me.txtID.Text = oGridItem.GetRow.Cells(0).Value
            Me.txtStatusID.Text = oGridItem.GetRow.Cells("StatusID").Value
            If BNum(Me.txtID.Text) > 0 Then
                If Not CheckIfIsLoaded("Ordre" & oGridItem.GetRow.Cells(0).Value, True) Then
                    oNota.MdiParent = System.Windows.Forms.Application.OpenForms(0)
                    oNota.Tag = "Ordre" & oGridItem.GetRow.Cells(0).Value
                    oNota.ID = oGridItem.GetRow.Cells(0).Value
                    oNota.Show()
                    Me.txtID.Text = 0
                End If
            End If
        Next
    End Sub

    Private Sub oGrid_FormattingRow(ByVal sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs) Handles oGrid.FormattingRow
        If e.Row.RowType = RowType.Record Then
            ' Negative totals, such as credit notes, are shown in red.
            If e.Row.Cells("Sum").Value < 0 Then
                Dim fs As New GridEXFormatStyle
                fs.ForeColor = Color.Red
                e.Row.RowStyle = fs
            End If
            ' Orders ready for invoicing get a light green background. Assigning RowStyle here
            ' replaces the red style when both conditions hold.
            If e.Row.Cells("StatusID").Value = Ordrestatus.nKlarTilFakturering Then
                Dim fs As New GridEXFormatStyle
                fs.BackColor = Color.LightGreen
                e.Row.RowStyle = fs
            End If
        End If

    End Sub
#End Region

    ''' <summary>
    ''' After load, requeries, saves the combo index for the next session, and clears the selection
    ''' because the selected row may no longer be listed.
    ''' </summary>
    Private Sub cboStatus_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.SelectedIndexChanged
        If Loaded Then
            HentData()
            SaveSetting(AppName, "Notaoversikt", "Filter", Me.cboStatus.SelectedIndex)
            Me.txtID.Text = 0
            Me.txtStatusID.Text = 0
        End If
    End Sub

    ''' <summary>
    ''' Requeries after load, but neither saves the customer choice nor clears the selection.
    ''' </summary>
    Private Sub cboKunde_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboKunde.SelectedIndexChanged
        If Loaded Then
            HentData()
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Runs before each printed page, so the footer tracks the current page as Page + 1.
    ''' </summary>
    Private Sub oGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles oGridPrint.QueryPageSettings
        oGridPrint.PageFooterRight = "Side " & oGridPrint.Page + 1
    End Sub
End Class
