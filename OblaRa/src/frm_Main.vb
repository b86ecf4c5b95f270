' Main MDI window of the program. Its Load handler runs the start-up sequence: connection dialog,
' opening the shared ADODB connection LabCon, user login, company data, a first overview child
' window, then the customer group list and customer grid. Toolbar clicks are dispatched by tool
' key to child windows or modal dialogs. Clicking the customer grid publishes the chosen customer
' through Kunde.ID and txtID and raises shared update flags for other open windows. A timer then
' polls those shared values and the licence status to refresh the grid and the toolbar state.
Option Explicit On
Imports Infragistics.Win.UltraWinToolbars
Imports Janus.Windows.UI.Dock
Imports Infragistics.Win
Imports Microsoft.VisualBasic.Compatibility
Imports DataDynamics.ActiveReports.Viewer
Imports VB = Microsoft.VisualBasic
Imports DataDynamics.ActiveReports
Imports Infragistics.Win.UltraWinTabbedMdi

Public Class frm_Main

    ''' <summary>
    ''' Stays False until Load has filled cboKundeGrp and opened LabCon;
    ''' cboKundeGrp_SelectedIndexChanged checks it so FillGrid only runs once a group can be read
    ''' and the connection exists.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''' <summary>
    ''' Dispatches on the tool's Key string, so each Case label must match a toolbar key exactly;
    ''' keys with an empty Case do nothing here.
    ''' </summary>
    Private Sub Toolbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles iToolbar.ToolClick

        Select Case e.Tool.Key
            Case "TestButton"
                Dim temp As New frm_Temp
                temp.MdiParent = Me
                temp.Tag = "Tempform"
                temp.Show()

            Case "Produktstatistikk"
                ' Single-instance windows follow one pattern: CheckIfIsLoaded is called with the
                ' same string that is then stored in the new child's Tag, and a new MDI child is
                ' created only when that call returns False.
                If CheckIfIsLoaded("Produktstatistikk", True) = False Then

                    Dim framePS As New frm_ProduktStatistikk
                    framePS.MdiParent = Me
                    framePS.Tag = "Produktstatistikk"
                    framePS.Show()

                End If
            Case "Arbeid pr. ansatt i perioden"
                Dim frameAPI As New frm_rptArbeidAnsatt
                frameAPI.ShowDialog()

            Case "Fil"

            Case "Arkiv"

            Case "Hent tannlege"

            Case "NyOrdre"
                ' Order creation: frm_NyNota gets its customer from txtID and is shown modally;
                ' afterwards Ordre.ID > 0 is taken as the sign that an order was created.
                Dim frame As New frm_NyNota
                frame.KundeID = CLng(BNum(txtID.Text))
                frame.ID = 0

                frame.ShowDialog()
                If Ordre.ID > 0 Then
                    Dim MyChildForm As New frm_Nota

                    ' Order windows are keyed per order, e.g. Ordre.ID 42 gives the tag "Ordre42",
                    ' so different orders can be open side by side while the same order opens only
                    ' once.
                    If CheckIfIsLoaded("Ordre" & Ordre.ID, True) = False Then
                        ' The parent is the first entry of Application.OpenForms rather than Me.
                        MyChildForm.MdiParent = Application.OpenForms(0)
                        MyChildForm.Tag = "Ordre" & Ordre.ID
                        MyChildForm.ID = Ordre.ID
                        MyChildForm.IsNyOrdre = True
                        MyChildForm.Show()
                        ' txtID is reset to "0" after the order window opens, so a later cmdNyNota
                        ' click does nothing until a customer is chosen again in the grid.
                        txtID.Text = CStr(0)
                    End If
                End If
            Case "Notaoversikt"
                If CheckIfIsLoaded("Notaoversikt", True) = False Then
                    Dim frame As New frm_NotaOversikt
                    frame.MdiParent = Me
                    frame.Tag = "Notaoversikt"
                    frame.Show()

                End If
            Case "Tannleger"

                'Sjekk at skjemaet ikke allerede finnes

                If CheckIfIsLoaded("Kunder", True) = False Then
                    Dim frame As New frm_Kunder
                    frame.MdiParent = Me
                    frame.Tag = "Kunder"
                    frame.Show()
                End If
            Case "Prosedyrer"
                If CheckIfIsLoaded("Prosedyrer", True) = False Then
                    Dim NewFsm As New frm_Prosedyrer
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Prosedyrer"
                    NewFsm.Show()
                End If

            Case "Produkter"

                If CheckIfIsLoaded("Produkter", True) = False Then
                    Dim NewFsm As New frm_Produkter
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Produkter"
                    NewFsm.Show()
                End If
            Case "Pasienter"

                If CheckIfIsLoaded("Pasienter", True) = False Then
                    Dim NewFsm As New frm_Pasienter
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Pasienter"
                    NewFsm.Show()
                End If
            Case "Faktura"

                ' Invoicing needs a current customer; Kunde.ID is set when a row of kGrid is
                ' clicked.
                If Kunde.ID > 0 Then
                    Dim NewFsm As New frm_NyFaktura
                    NewFsm.iType = 0
                    NewFsm.ShowDialog()
                End If
            Case "Materialer"

                If CheckIfIsLoaded("Materialtyper", True) = False Then
                    Dim NewFsm As New frm_MatTann
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Materialtyper"
                    NewFsm.Show()
                End If
            Case "Batch-bok"

            Case "Timebok"
                If CheckIfIsLoaded("Timebok", True) = False Then
                    Dim NewFsm As New frm_Timebok
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Timebok"
                    NewFsm.Show()
                End If
            Case "Rapporter"

            Case "Innbetaling"

                If CheckIfIsLoaded("Innbetaling", True) = False Then
                    Dim frame As New frm_Innbetaling
                    frame.MdiParent = Me
                    frame.Tag = "Innbetaling"
                    frame.Show()
                End If

            Case "Avvik statistikk"

            ' End stops the process at once, so FormClosing and other closing events of open
            ' windows do not run.
            Case "Avslutt"
                If MessageBox.Show("Avslutt?", AppName, MessageBoxButtons.YesNo, MessageBoxIcon.Question, _
                                    MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                    End
                End If

            Case "Firmakort"
                Dim frame As New frm_Firma
                frame.ShowDialog()

            ' Varegrupper is neither tagged nor checked with CheckIfIsLoaded, so each click opens
            ' another instance.
            Case "Varegrupper"
                Dim frame As New frm_VareGruppe
                frame.MdiParent = Me
                frame.Show()
            Case "Materialgrupper"
                If CheckIfIsLoaded("Materialgrupper", True) = False Then
                    Dim NewFsm As New frm_MatGrupper
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Materialgrupper"
                    NewFsm.Show()
                End If
            Case "Fargekoder"
                If CheckIfIsLoaded("Fargekoder", True) = False Then
                    Dim NewFsm As New frm_FargeKoder
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Fargekoder"
                    NewFsm.Show()
                End If

            Case "Avviksbeskrivelser"
                If CheckIfIsLoaded("AvviksBesk", True) = False Then
                    Dim NewFsm As New frm_AvviksBesk
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "AvviksBesk"
                    NewFsm.Show()
                End If
            Case "Avvikstyper"
                If CheckIfIsLoaded("AvviksTyper", True) = False Then
                    Dim NewFsm As New frm_AvviksTyper
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "AvviksTyper"
                    NewFsm.Show()
                End If

            Case "Standardregistre"

                Dim NewFsm As New frmStandardInst
                NewFsm.ShowDialog()

            ' Batch invoicing is refused while CheckIfIsLoadedWildCard reports a match for
            ' "Ordre", the prefix used in order window tags.
            Case "Samlefaktura"
                If CheckIfIsLoadedWildCard("Ordre") = True Then
                    MessageBox.Show("Du må lukke alle ordre før fakturering kan utføres.", "Faktura", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    Dim frame As New frm_NyFakturaT
                    frame.ShowDialog()
                End If
            Case "Kundeliste"
                ' The wait cursor is shown only for the duration of the synchronous Rpt.KundeListe
                ' call.
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                Rpt.KundeListe()
                Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
            Case "Fakturalogg"
                Dim frame As New frm_rFaktLogg
                frame.LoadType = 1
                frame.Show()
            Case "ByttBruker"
                Dim frame As New frm_SettBruker
                frame.LoadType = 1
                frame.ShowDialog()

            Case "Bytt passord"
                Dim frame As New frm_Password
                frame.ShowDialog()
            Case "Tannlege"
                ' After the customer dialog closes, the grid is reloaded so edited names or
                ' numbers show up in kGrid.
                If Kunde.ID > 0 Then
                    Dim frame As New frm_Kontakt
                    frame.ID = Kunde.ID
                    frame.ShowDialog()
                    FillGrid()
                End If
            Case "Om"
                Dim frameAb As New frm_About
                frameAb.ShowDialog()
            Case "Fakturert pr. kunde i perioden"
                Dim frame As New frm_rptFaktKunde
                frame.ShowDialog()
            Case "Nota pr. kunde i perioden"
                Dim frame As New frm_rptOrdreKunde
                frame.ShowDialog()
            Case "Saldo"
                If CheckIfIsLoaded("Saldo", True) = False Then
                    Dim frame As New frm_Saldo
                    frame.MdiParent = Me
                    frame.Tag = "Saldo"
                    frame.Show()
                End If
            Case "Utestående"

            Case "Avdelinger"
                If CheckIfIsLoaded("Avdelinger", True) = False Then
                    Dim NewFsm As New frm_Avdeling
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Avdelinger"
                    NewFsm.Show()
                End If
            Case "Notaer levert i perioden"
                Dim frame As New frm_rptOrdreLevert
                frame.ShowDialog()
            Case "Lisens"
                Dim frame As New frm_Lisens
                frame.ShowDialog()
            Case "Journalutskrift"
                Dim frameJournal As New frm_rptJournal
                frameJournal.ShowDialog()
            Case "Avvik pr. Ansatt"
                Dim frame As New frm_rptAvvik_Ansatt
                frame.ShowDialog()
            Case "Avvik pr. Avdeling"
                Dim frame As New frm_rptAvvik_Avdeling
                frame.ShowDialog()
            Case "Avvik pr. Kunde"
                Dim frame As New frm_rptAvvik_Kunde
                frame.ShowDialog()
            Case "Kunder pr. Avvik"
                Dim frame As New frm_rptAvvik_Avvik
                frame.ShowDialog()

            Case "Prisliste"

                Dim frame As New frm_rptPrisliste
                frame.ShowDialog()
            Case "Brukere"

                If CheckIfIsLoaded("Brukere", True) = False Then
                    Dim NewFsm As New frm_Brukere
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "Brukere"
                    NewFsm.Show()
                End If
            Case "Batch"

                If CheckIfIsLoaded("BatchOversikt", True) = False Then
                    Dim NewFsm As New frm_BatchOversikt
                    NewFsm.MdiParent = Me
                    NewFsm.Tag = "BatchOversikt"
                    NewFsm.Show()
                End If
            Case "Skrivere"

                Dim NewFsm As New frm_SkriverSetup
                NewFsm.ShowDialog()

            ' This window is maximized and owned by the main form through Show(Me), not placed
            ' inside it as an MDI child.
            Case "Omsetningsskjema"
                If CheckIfIsLoaded("Oms", True) = False Then
                    Dim frmOms As New frm_Oms
                    frmOms.WindowState = FormWindowState.Maximized
                    frmOms.Tag = "Oms"
                    frmOms.Show(Me)
                    frmOms.Focus()
                End If
            Case "VisOcrinnlesninger"

                ' Any exception from the reader is shown with its full text followed by "
                ' Read_OCR".
                Try
                    Dim m_LabReader As New cls_LabAutoReader
                    m_LabReader.OpenReports()
                    m_LabReader = Nothing
                Catch ex As Exception
                    MsgBox(ex.ToString & " Read_OCR")
                End Try

            ' Both keys open the same window under the single tag "Kundekonto"; visibility of the
            ' "Kundekonto2" tool follows Kunde.ID in Timer1_Tick.
            Case "Kundekonto", "Kundekonto2"
                If CheckIfIsLoaded("Kundekonto", True) = False Then
                    Dim frame As New frm_KontoUtskrift
                    frame.MdiParent = Me
                    frame.Tag = "Kundekonto"
                    frame.Show()
                End If
            Case "Fakturaliste"
                If CheckIfIsLoaded("Fakturaliste", True) = False Then
                    Dim frame As New frm_FakturaListe
                    frame.MdiParent = Me
                    frame.Tag = "Fakturaliste"
                    frame.Show()

                End If
        End Select


    End Sub


#Region "Form events"
    ''' <summary>
    ''' Start-up order matters: ConStr must exist before LabCon opens, LabCon must be open before
    ''' the login, Set_Users and FillGrid, and IsLoaded must be set before the first group is
    ''' selected.
    ''' </summary>
    Private Sub frm_Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        iToolbar.Tools.Item("Testbutton").SharedProps.Visible = False
        If Len(Wkr.Navn) > 0 Then
            ' The caption is AppName plus Major.Minor.Revision, e.g. version 3.2.7 gives "AppName
            ' 3.2.7", and the name from Wkr.Navn is appended in brackets when it is not empty.
            Me.Text = AppName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision & " [" & _
                      BStr(Wkr.Navn) & "]"
        Else
            Me.Text = AppName & " " & My.Application.Info.Version.Major & "." & My.Application.Info.Version.Minor & "." & My.Application.Info.Version.Revision
        End If


        ' The connection dialog is expected to fill ConStr; an empty ConStr afterwards ends the
        ' program.
        Dim iLogin As New frmOLEDBLogin
        iLogin.ShowDialog()


        If ConStr = "" Then
            MessageBox.Show("Ingen database er valgt, programmet avsluttes!", "Databasefeil!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End
        End If
        ' Chooses the LIKE wildcard for later SQL: any connection string containing "sql" in any
        ' case gives "%", the SQL Server style, otherwise "*", the Jet/Access style.
        If InStr(1, UCase(ConStr), UCase("SQL"), CompareMethod.Text) > 0 Then
            wc = "%"
        Else
            wc = "*"
        End If

        LabCon = New ADODB.Connection
        LabCon.ConnectionString = ConStr
        ' Client-side cursors make recordsets on LabCon fully fetched and disconnected-capable,
        ' which the OleDbDataAdapter import in FillGrid relies on.
        LabCon.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        LabCon.Open()

        SetDatabase(False)

        Dim f As New frm_Login
        f.ShowDialog()
        ' Show is called inside Load so the main window becomes visible right after the login
        ' dialog, before the remaining set-up steps run.
        Show()

        Me.Focus()

        Set_Users()
        Sjekk_OrdreStatus()

        ' Firm.rs stays open on the Company table after SettFirmaInfo reads it.
        Firm.rs = New ADODB.Recordset
        Firm.rs.Open("Select * From Company", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Firm.SettFirmaInfo()

        Dim fc As New frm_NotaOversikt
        fc.MdiParent = Me
        fc.Show()

        kGrid.Dock = DockStyle.Fill

        ' Each group item carries its KundeGruppe value, which FillGrid reads back to build its
        ' WHERE clause.
        cboKundeGrp.Items.Clear()
        cboKundeGrp.Items.Add("<Alle Grupper>", KundeGruppe.GruppeAlle)
        cboKundeGrp.Items.Add("Gruppe 0", KundeGruppe.Gruppe0)
        cboKundeGrp.Items.Add("Gruppe 1", KundeGruppe.Gruppe1)
        cboKundeGrp.Items.Add("Gruppe 2", KundeGruppe.Gruppe2)
        cboKundeGrp.Items.Add("Gruppe 3", KundeGruppe.Gruppe3)
        cboKundeGrp.Items.Add("Gruppe 4", KundeGruppe.Gruppe4)
        ' Setting IsLoaded first means the change of SelectedIndex from -1 to 0 fires
        ' cboKundeGrp_SelectedIndexChanged with the guard open, which fills kGrid for the first
        ' time.
        IsLoaded = True
        cboKundeGrp.SelectedIndex = 0

    End Sub


#End Region


#Region "Rapports"
    ''' <summary>
    ''' Points the report's OLE DB data source at ConStr, opens the preview on the report document
    ''' before Run(True) so pages appear as they are generated, and restores the cursor in Finally
    ''' whether or not a ReportException occurs.
    ''' </summary>
    Private Sub ShowReport(ByVal rpt As ActiveReport)
        Dim sCursor As Cursor
        sCursor = Cursor
        Cursor = Cursors.WaitCursor
        Try
            Dim oledbDS As DataDynamics.ActiveReports.DataSources.OleDBDataSource
            ' The report's DataSource must be an OleDBDataSource for this assignment to succeed.
            oledbDS = rpt.DataSource
            oledbDS.ConnectionString = ConStr
            Dim pre As New PreviewForm(rpt.Document)
            pre.Show()
            rpt.Run(True)
        Catch ex As ReportException
            MessageBox.Show(ex.ToString)
        Finally
            Cursor = sCursor
        End Try

    End Sub
#End Region


    ''' <summary>
    ''' Same order flow as the "NyOrdre" tool, but only when txtID holds a positive number.
    ''' </summary>
    Private Sub cmdNyNota_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNyNota.Click

        If BNum(txtID.Text) > 0 Then
            Dim frame As New frm_NyNota
            frame.KundeID = txtID.Text
            frame.ID = 0
            frame.ShowDialog()
            If Ordre.ID > 0 Then
                Dim MyChildForm As New frm_Nota

                If CheckIfIsLoaded("Ordre" & Ordre.ID, True) = False Then
                    MyChildForm.MdiParent = Application.OpenForms(0)
                    MyChildForm.Tag = "Ordre" & Ordre.ID
                    MyChildForm.ID = Ordre.ID
                    MyChildForm.IsNyOrdre = True
                    MyChildForm.Show()
                End If
            End If
        End If
    End Sub

    Private Sub cmdNyTannlege_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNyTannlege.Click
        Dim f As New frm_Kontakt
        f.ID = 0
        f.ShowDialog()
        FillGrid()
    End Sub

    ''' <summary>
    ''' Polling loop that turns shared state into UI: other windows request a grid refresh through
    ''' bUpdateTannlegeGridMain, and the customer and licence parts are recomputed on every tick.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If bUpdateTannlegeGridMain Then
            ' The flag is cleared before FillGrid so one request causes one refresh.
            bUpdateTannlegeGridMain = False
            Call FillGrid()
        End If

        ' Customer-dependent tools are shown only while a customer is selected; the "Tannlege"
        ' tool caption shows that customer's number and name.
        If Kunde.ID > 0 Then
            iToolbar.Tools.Item("Kundekonto2").SharedProps.Visible = True
            iToolbar.Tools.Item("Journalutskrift").SharedProps.Visible = True
            iToolbar.Tools.Item("Tannlege").SharedProps.Caption = Kunde.KundeNrAvID(Kunde.ID) & " " & Kunde.KundeNavnAvID(Kunde.ID)
        Else
            iToolbar.Tools.Item("Kundekonto2").SharedProps.Visible = False
            iToolbar.Tools.Item("Journalutskrift").SharedProps.Visible = False
            iToolbar.Tools.Item("Tannlege").SharedProps.Caption = ""
        End If

        ' lsOK and lsUtløpt keep new orders enabled; lsUgyldig and any other status disable both
        ' cmdNyNota and the "NyOrdre" tool.
        Select Case LisensStatus
            Case eLisensstatus.lsOK
                UiStatusBar.Panels(0).Icon = My.Resources.Lic_Open
                UiStatusBar.Panels(0).Text = ""
                UiStatusBar.Panels(0).ToolTipText = "Lisens OK!"
                cmdNyNota.Enabled = True
                iToolbar.Tools.Item("NyOrdre").SharedProps.Enabled = True
            Case eLisensstatus.lsUtløpt
                UiStatusBar.Panels(0).Icon = My.Resources.Lic_Closed
                UiStatusBar.Panels(0).Text = "Lisens uløper " & dFormat(Lisens.Utloper)
                cmdNyNota.Enabled = True
                iToolbar.Tools.Item("NyOrdre").SharedProps.Enabled = True
            Case eLisensstatus.lsUgyldig
                UiStatusBar.Panels(0).Icon = My.Resources.Lic_Closed
                UiStatusBar.Panels(0).Text = "Utløpt lisens!"
                cmdNyNota.Enabled = False
                iToolbar.Tools.Item("NyOrdre").SharedProps.Enabled = False
            Case Else
                UiStatusBar.Panels(0).Icon = My.Resources.Lic_Closed
                UiStatusBar.Panels(0).Text = "Utløpt lisens!"
                cmdNyNota.Enabled = False
                iToolbar.Tools.Item("NyOrdre").SharedProps.Enabled = False

        End Select

    End Sub


    ''' <summary>
    ''' Fills cboBrukere from the Worker table and selects the entry of the current worker.
    ''' </summary>
    Private Sub Set_Users()
        cboBrukere.Items.Clear()
        Dim iRs As New ADODB.Recordset
        ' Only active workers are listed, ordered by Nr, and each item's value is the worker ID.
        iRs.Open("Select * From Worker Where Aktiv <> 0 Order By Nr", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Do Until iRs.EOF
            cboBrukere.Items.Add(iRs.Fields("Nr").Value & " " & iRs.Fields("Navn").Value, iRs.Fields("ID").Value)
            iRs.MoveNext()
        Loop
        iRs.Close()

        Dim StartupBruker As Long = GetSetting(AppName, "Oppsett", "LastBID", CStr(BNum(0)))
        Dim i As Integer
        ' Selects the first item whose value equals Wkr.ID; the SelectedIndexChanged event this
        ' raises finds the same ID and therefore asks for no password. With no match the combo
        ' stays without a selection.
        For i = 0 To cboBrukere.Items.Count - 1
            If Wkr.ID = cboBrukere.Items.Item(i).Value Then
                cboBrukere.SelectedIndex = i
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Column 0 is Kontakt.ID because FillGrid selects ID first; it becomes both txtID and the
    ''' shared Kunde.ID.
    ''' </summary>
    Private Sub kGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kGrid.Click
        Dim selItem As Janus.Windows.GridEX.GridEXSelectedItem
        For Each selItem In kGrid.SelectedItems
            txtID.Text = selItem.GetRow.Cells(0).Value
            Kunde.ID = selItem.GetRow.Cells(0).Value
            Wkr.SettBruker(Wkr.ID)

            ' Windows that are open get a shared update flag instead of a direct call, so they can
            ' reload for the new customer.
            If CheckIfIsLoaded("Kundekonto", False) = True Then
                bUpdateKontoutskrift = True
            End If
            If CheckIfIsLoaded("Notaoversikt", False) = True Then
                bUpdateNotaoversikt = True
            End If

            If CheckIfIsLoaded("Innbetaling", False) = True Then
                bUpdateInnbetaling = True
            End If
            If CheckIfIsLoaded("Saldo", False) = True Then
                bUpdateSaldo = True
            End If
        Next
    End Sub

    Private Sub kGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles kGrid.DoubleClick

        ' On Error Resume Next lets errors in this handler pass without a message.
        On Error Resume Next
        Dim f As New frm_Kontakt
        Dim selItem As Janus.Windows.GridEX.GridEXSelectedItem
        For Each selItem In kGrid.SelectedItems
            f.ID = selItem.GetRow.Cells(0).Value
            f.ShowDialog()
            FillGrid()
        Next

    End Sub

    ''' <summary>
    ''' Reloads kGrid with ID, KundeNr and Firma ordered by Firma, filtered by the group chosen in
    ''' cboKundeGrp.
    ''' </summary>
    Private Sub FillGrid()
        Dim sSQL As String = ""
        Dim rst As New ADODB.Recordset

        ' Needs a selected group, which the IsLoaded guard and the selection made in Load provide.
        Dim iGrp As Long = cboKundeGrp.Items.Item(cboKundeGrp.SelectedIndex).Value()
        If iGrp = KundeGruppe.GruppeAlle Then
            ' "All groups" is expressed as KundeGruppe >= 0, so rows with a negative group value
            ' never appear; a single group, e.g. 2, gives "= 2".
            sSQL = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma FROM Kontakt WHERE (((Kontakt.KundeGruppe) >= 0)) ORDER BY Kontakt.Firma"
        Else
            sSQL = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma FROM Kontakt WHERE (((Kontakt.KundeGruppe) = " & iGrp & ")) ORDER BY Kontakt.Firma"
        End If

        rst.Open(sSQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        Dim da As System.Data.OleDb.OleDbDataAdapter = New System.Data.OleDb.OleDbDataAdapter()
        Dim ds As New DataSet()
        ' This OleDbDataAdapter.Fill overload copies the ADODB recordset into a DataTable named
        ' "result", which becomes the grid's data source.
        da.Fill(ds, rst, "result")
        kGrid.DataSource = ds.Tables("result")

    End Sub

    ''' <summary>
    ''' Switching user: a different ID is parked in Wkr.tmpID and frm_Passord is shown; a positive
    ''' tmpID afterwards means the switch was accepted.
    ''' </summary>
    Private Sub cboBrukere_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBrukere.SelectedIndexChanged
        Dim i As Integer
        Dim tID As Long = cboBrukere.Items.Item(cboBrukere.SelectedIndex).Value
        If tID <> Wkr.ID Then
            Wkr.tmpID = tID
            Dim frm As New frm_Passord
            frm.ShowDialog()
            If Wkr.tmpID > 0 Then
                Wkr.SettBruker(Wkr.tmpID)
                ' The accepted worker ID is stored in the registry under Oppsett/LastBID.
                SaveSetting(AppName, "Oppsett", "LastBID", cboBrukere.Items.Item(cboBrukere.SelectedIndex).Value)
            Else
                ' On refusal the combo is moved back to the current worker; that nested
                ' SelectedIndexChanged sees tID equal to Wkr.ID and returns without prompting
                ' again.
                Wkr.SettBruker(Wkr.ID)
                For i = 0 To cboBrukere.Items.Count - 1
                    If cboBrukere.Items.Item(i).Value = Wkr.ID Then
                        cboBrukere.SelectedIndex = i
                        Exit For
                    End If
                Next
            End If
        End If
    End Sub

    Private Sub cboKundeGrp_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKundeGrp.SelectedIndexChanged
        ' Ignores the selection changes made while Load is still filling the combo.
        If IsLoaded Then
            FillGrid()
        End If
    End Sub


End Class
