' Shows a multi-day appointment calendar filled from the Timebok table, filtered by the worker and
' booking type chosen in two combo boxes. Load fills the combos and then calls HentData, which
' rebuilds the day columns through SettKolonner and adds one appointment for each row whose date
' falls in one of those columns. Toolbar clicks change the start date or the number of days shown
' and then reload. A timer reloads when the bUpdateTimebok flag is set, and Loaded stops the
' change handlers from reloading while the form is still being set up. Double-clicking an
' appointment opens its order form.
Imports Janus.Windows.GridEX

Public Class frm_Timebok
    Public bUpdate As Boolean
    ''' <summary>
    ''' Kept open between HentData calls and closed before each reload, so only the latest query
    ''' stays open.
    ''' </summary>
    Dim rsTid As ADODB.Recordset
    Const colLightGray As Integer = 14737632
    ''' <summary>
    ''' UkeDato is indexed 1 to VisDager by SettKolonner, and slot 0 is never filled.
    ''' </summary>
    Dim StartDato As Date, UkeDato() As Date
    Dim IDArr() As Long
    Dim VisDager As Integer, MenuID As Integer
    Dim FlyttID As Long
    Dim AllePasTimer As Boolean
    Dim PasArr() As Long, TimeLengde As Integer
    ''' <summary>
    ''' False until Load finishes, so the selections made in SetCbo do not fire HentData before the
    ''' columns exist.
    ''' </summary>
    Private Loaded As Boolean
    Dim Avtale As Janus.Windows.Schedule.ScheduleAppointment

    ''' <summary>
    ''' Colours each record row of the cboBruker drop-down whose TimebokFarge is not null, using the
    ''' colour ARGBComboFromWID returns for that row's id. Rows with a null TimebokFarge keep the
    ''' default style.
    ''' </summary>
    Private Sub OnDropDownFormattingRow(ByVal Sender As Object, ByVal e As Janus.Windows.GridEX.RowLoadEventArgs)
        If e.Row.RowType = RowType.Record Then
            Dim fs As New GridEXFormatStyle

            If IsDBNull(e.Row.Cells("TimebokFarge").Value) = False Then
                fs.BackColor = ARGBComboFromWID(e.Row.Cells.Item("id").Value)
                e.Row.RowStyle = fs
            End If
        End If
    End Sub

    Private Sub frm_Timebok_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        AddHandler Me.cboBruker.DropDownList.FormattingRow, AddressOf OnDropDownFormattingRow
        Loaded = False
        Me.Dock = DockStyle.Fill
        Kal.Dock = DockStyle.Fill
        TimeLengde = 60
        StartDato = dFormat(Now)
        VisDager = 7
        SetCbo()
        ' Must run after SetCbo, because HentData reads both combo selections and fails if
        ' SelectedIndex is unset.
        HentData()
        Loaded = True
    End Sub

    Private Sub SetCbo()
        Dim I As Integer
        Dim rs As New ADODB.Recordset
        Dim SQL As String

        SQL = "Select ID, Navn, TimebokFarge From Worker Order By Navn"
        rs = New ADODB.Recordset
        rs.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        cboBeh.Items.Clear()
        ' Item data 0 means all workers, and HentData turns it into the condition WID > 0.
        cboBeh.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("<Alle>", 0))

        If rs.EOF = False Then
            Do While rs.EOF = False
                cboBeh.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(BStr(rs("Navn").Value), rs("ID").Value))
                rs.MoveNext()
            Loop
        End If
        rs.Close()

        cboBeh.SelectedIndex = 0

        ' Preselects the current worker when Wkr.ID matches an item, and otherwise stays on
        ' <Alle>.
        For I = 0 To cboBeh.Items.Count - 1
            If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBeh, I) = Wkr.ID Then
                cboBeh.SelectedIndex = I
                Exit For
            End If
        Next

        cboTimebok.Items.Clear()
        cboTimebok.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("<Alle>", 0))
        ' Item data 1 to 4 matches the Bok column, and HentData shows Bok minus 1 as the image, so
        ' Vanlig timebok gets image 0.
        cboTimebok.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("Vanlig timebok", 1))
        cboTimebok.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("Protese", 2))
        cboTimebok.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("Gull - Porselen", 3))
        cboTimebok.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("Gips", 4))

        cboTimebok.SelectedIndex = 0
    End Sub

    Private Sub HentData()
        Dim SQL As String, rsT As New ADODB.Recordset
        Dim AvtaleTekst As String, StartTid As String, i As Date
        Dim WColor As Color, Avtale As Janus.Windows.Schedule.ScheduleAppointment
        ' Any error shows a message box and ends the load, which can leave the calendar partly
        ' filled.
        On Error GoTo ErrHandler:

        ' Clears the existing dates and appointments first, so every reload starts from an empty
        ' calendar.
        SettKolonner()

        SQL = "Select * From Timebok Where "

        ' For worker 5 and book 2 the query becomes "WID = 5 And Bok = 2 AND Dato >= start". Only
        ' a lower date bound is set, so later rows are read and then dropped by HarKolonne.
        If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBeh, cboBeh.SelectedIndex) = 0 Then
            SQL = SQL & "WID > 0 "
        Else
            SQL = SQL & "WID = " & Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBeh, cboBeh.SelectedIndex)
        End If

        If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboTimebok, cboTimebok.SelectedIndex) = 0 Then
            SQL = SQL & " And Bok >= 0 "
        Else
            SQL = SQL & " And Bok = " & Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboTimebok, cboTimebok.SelectedIndex)
        End If

        SQL = SQL & " AND Dato >=" & sqlDato(StartDato) & " Order By Dato;"
        If Not rsTid Is Nothing AndAlso rsTid.State = ADODB.ObjectStateEnum.adStateOpen Then rsTid.Close()
        rsTid = New ADODB.Recordset
        rsTid.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        If rsTid.EOF = False Then
            Do While rsTid.EOF = False
                If IsDBNull(rsTid("Dato").Value) = False Then
                    If HarKolonne(rsTid("Dato").Value) = True Then
                        Avtale = New Janus.Windows.Schedule.ScheduleAppointment

                        ' The end time is the start plus Lengde minutes, so a 09:00 row with
                        ' Lengde 45 ends at 09:45.
                        Avtale.EndTime = DateAdd("n", rsTid("Lengde").Value, rsTid("Dato").Value)
                        Avtale.StartTime = rsTid("Dato").Value
                        ' The key holds TSkjemaID, which the double-click handler uses to open the
                        ' matching order.
                        Avtale.Key = BNum(rsTid("TSkjemaID").Value)
                        Avtale.Description = BStr(rsTid("Tekst").Value)
                        Avtale.Text = Kunde.KundeNavnAvID(rsTid("KID").Value)
                        Avtale.ImageIndex2 = rsTid("Bok").Value - 1

                        ' Per-worker colours are applied only in the all-workers view. Opaque
                        ' black counts as no colour, and the default style is left in place.
                        If Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBeh, cboBeh.SelectedIndex) = 0 Then
                            WColor = ARGBFromWID(rsTid("WID").Value)
                            If WColor <> Color.FromArgb(255, 0, 0, 0) Then
                                Avtale.FormatStyle.BackColor = WColor
                            End If
                        End If

                        Kal.Appointments.Add(Avtale)
                    End If
                End If
                rsTid.MoveNext()
            Loop
        End If
        Exit Sub

ErrHandler:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

    Private Sub SettTime(ByVal Dato As Date)

    End Sub


    ''' <summary>
    ''' Builds consecutive day columns starting at StartDato. With VisDager 3 and a Monday start,
    ''' the columns are Monday, Tuesday and Wednesday.
    ''' </summary>
    Private Sub SettKolonner()
        Dim i As Integer, TmpDato As Date

        ' Resets the array so that columns from a previous, longer view do not remain.
        ReDim UkeDato(0)

        TmpDato = StartDato
        Kal.Dates.Clear()
        Kal.Appointments.Clear()

        For i = 1 To VisDager
            ReDim Preserve UkeDato(i)
            UkeDato(i) = dFormat(TmpDato)
            Kal.Dates.Add(dFormat(TmpDato))
            TmpDato = DateAdd("d", 1, TmpDato)
        Next

    End Sub

    ''' <summary>
    ''' Scans every column and compares dFormat of the date with the stored column dates, which were
    ''' also passed through dFormat.
    ''' </summary>
    Private Function HarKolonne(ByVal Dato As Date) As Boolean
        Dim i As Integer
        For i = 1 To VisDager
            If dFormat(Dato) = UkeDato(i) Then
                HarKolonne = True
                Exit Function
            End If
        Next
        HarKolonne = False
    End Function

    Private Sub Tbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tbar.ToolClick
        Select Case e.Tool.Key
            Case "Idag"
                StartDato = dFormat(Now)
                HentData()
            ' The day-count keys keep StartDato and only change how many columns are built.
            Case "1"
                VisDager = 1
                HentData()
            Case "3"
                VisDager = 3
                HentData()
            Case "5"
                VisDager = 5
                HentData()
            Case "10"
                VisDager = 10
                HentData()
            Case "20"
                VisDager = 20
                HentData()
            Case "30"
                VisDager = 30
                HentData()
            ' Moves by one whole view, so with seven days shown Frem starts seven days later and
            ' Tilbake starts seven days earlier.
            Case "Frem"
                StartDato = DateAdd("d", VisDager, StartDato)
                HentData()
            Case "Tilbake"
                StartDato = DateAdd("d", VisDager * -1, StartDato)
                HentData()
            Case "Lukk"
                Me.Close()
            Case "Skriv ut"

                ' Prints in landscape as a date grid with 50-unit margins on every side and
                ' compressed weekends.
                KalPrint.DocumentName = "Timebok"
                KalPrint.HeaderCenter = "Timebok"
                KalPrint.FooterLeft = Firm.Navn
                KalPrint.FooterRight = ""
                KalPrint.PrintDocument.DefaultPageSettings.Landscape = True
                KalPrint.DayViewPrintMode = Janus.Windows.Schedule.DayViewPrintMode.DateGrid
                KalPrint.PrintDocument.DefaultPageSettings.Margins = New System.Drawing.Printing.Margins(50, 50, 50, 50)
                KalPrint.CompressWeekEnds = True

                KalPrint.PrintDocument.Print()
        End Select
    End Sub


    Private Sub cboBeh_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBeh.SelectedIndexChanged
        If Loaded = True Then
            HentData()
            ' Reloads first, then colours the combo with the value ARGBComboFromWID gives for the
            ' selected worker's id (0 for <Alle>).
            cboBeh.BackColor = ARGBComboFromWID(Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBeh, cboBeh.SelectedIndex))
        End If
    End Sub

    Private Sub cboTimebok_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTimebok.SelectedIndexChanged
        If Loaded = True Then HentData()
    End Sub

    Private Sub Kal_AppointmentDoubleClick(ByVal sender As Object, ByVal e As Janus.Windows.Schedule.AppointmentEventArgs) Handles Kal.AppointmentDoubleClick
        Dim frmNota As frm_Nota = New frm_Nota()
        Dim Avtale As Janus.Windows.Schedule.ScheduleAppointment

        Avtale = e.Appointment

        ' Only appointments with a positive TSkjemaID key open a form. The tag "Ordre" plus the
        ' key is what CheckIfIsLoaded is given before a new window is shown.
        If BNum(Avtale.Key) > 0 Then
            If CheckIfIsLoaded("Ordre" & Avtale.Key, True) = False Then
                ' The order form is placed under the first open form as its MDI parent.
                frmNota.MdiParent = Application.OpenForms.Item(0)
                frmNota.Tag = "Ordre" & Avtale.Key
                frmNota.ID = Avtale.Key
                frmNota.Show()
            End If
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The flag is cleared in both branches, but the data is reloaded only after the form has
        ' finished loading.
        If bUpdateTimebok = True And Loaded = True Then
            bUpdateTimebok = False
            HentData()
        ElseIf bUpdateTimebok = True And Loaded = False Then
            bUpdateTimebok = False
        End If
    End Sub

    Private Sub cboBruker_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBruker.ValueChanged

    End Sub


End Class
