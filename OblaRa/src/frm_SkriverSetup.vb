' Lets the user choose, for each report, a printer, paper tray, paper size, orientation, copy
' count and the dialog and preview flags, and stores each choice with SaveSetting under AppName in
' a section named after the report. On load, the installed printers and each printer's trays and
' paper sizes are read into three arrays linked by printer index. The printer list is then filled,
' missing report sections are seeded from the default printer, and the invoice report's section is
' shown. Switching tabs changes the section key held in strKey and reloads the controls from it.
' Each control writes its own value back when it loses focus or is clicked, so closing the form
' saves nothing further.
Imports Janus.Windows.UI.Dock
Imports Janus.Windows.EditControls.UIComboBox
Imports Janus.Windows.UI.Tab
Imports Janus.Windows.GridEX
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

Public Class frm_SkriverSetup
    
    ''' <summary>
    ''' Stays False until Load has filled the lists and seeded settings, so a tab change before then
    ''' does not read a section into half-filled controls.
    ''' </summary>
    Dim Loaded As Boolean = False
    ''' <summary>
    ''' Highest index passed to GetRegName; the seeding loop runs from 0 to 4 inclusive, covering
    ''' all five report names.
    ''' </summary>
    Dim PrinterCount As Int16 = 4
    ''' <summary>
    ''' Settings section of the report being edited; every Leave and Click handler saves under it,
    ''' so it must be set before the user can edit.
    ''' </summary>
    Dim strKey As String
    ''' <summary>
    ''' Indexed by position in InstalledPrinters, and ID equals that position.
    ''' </summary>
    Private Skrivere() As _skrivere
    ''' <summary>
    ''' Flat list of trays across all printers: ID is the owning printer's index and Nr the tray's
    ''' index within that printer's PaperSources, so printers with 3 and 2 trays give IDs 0,0,0,1,1
    ''' and Nr 0,1,2,0,1.
    ''' </summary>
    Private Skuff() As _skuff
    ''' <summary>
    ''' Same layout as Skuff but for PaperSizes; Nr is the value saved as PaperSize.
    ''' </summary>
    Private Ark() As _ark

    Private Structure _skrivere
        Public ID As Integer
        Public DefPrinter As Boolean
        Public Navn As String
    End Structure

    Private Structure _skuff
        Public ID As Integer
        Public Nr As Integer
        Public Navn As String
    End Structure

    Private Structure _ark
        Public ID As Integer
        Public Nr As Integer
        Public Navn As String
    End Structure

    Private Sub frm_SkriverSetup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo PROC_ERR
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
        'Papirformat
        cboFormat.Items.Add("Stående", 1S)
        cboFormat.Items.Add("Liggende", 2S)
        ' The item values 1 and 2 are what Format stores, and UpdateReg's default of 1 matches the
        ' first item.
        cboFormat.SelectedIndex = 0

        'Hent skrivere
        HentSkrivere()

        If Not IsNothing(Skrivere) Then
            cboSkriver.Items.Clear()
            For X As Integer = 0 To UBound(Skrivere)
                cboSkriver.Items.Add(Skrivere(X).Navn, Skrivere(X).ID)
            Next
            ' Each item's value is the printer's ID; selecting index 0 fires SelectedIndexChanged,
            ' which fills the tray and paper lists for the first printer.
            cboSkriver.SelectedIndex = 0
        End If
        'Hvis ikke registervariablene finnes, opprett disse med standarddata
        UpdateReg()

        ' HentSkrivere must run before UpdateReg, which needs the printer and paper arrays, and
        ' strKey must be set before HentSkriver, which reads that section.
        Loaded = True
        strKey = "rptFaktura"

        HentSkriver()
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        Exit Sub

' The error is shown and execution resumes after the failing statement, so loading carries on.
PROC_ERR:
        System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
        MessageBox.Show(CStr(Err.Number) & " " & Err.Description, "", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Err.Clear()
        Resume Next
    End Sub


    ''' <summary>
    ''' Maps report index 0 to 4 to its settings section name; any other index gives an empty
    ''' string.
    ''' </summary>
    Private Function GetRegName(ByVal idx As Integer) As String
        Dim ReturnValue As String = ""
        Select Case idx
            Case 0
                ReturnValue = "rptFaktura"
            Case 1
                ReturnValue = "rptStandard"
            Case 2
                ReturnValue = "rptOrdre"
            Case 3
                ReturnValue = "rptArbeidskort"
            Case 4
                ReturnValue = "rptAvvikskort"
        End Select
        GetRegName = ReturnValue
    End Function


    ''' <summary>
    ''' Seeds defaults only for report sections that have no PrinterName yet, using the first
    ''' printer flagged as default; existing sections are left untouched, and nothing is written if
    ''' no printer is the default.
    ''' </summary>
    Private Sub UpdateReg()
        Dim DefPrinter As String = ""
        On Error GoTo PROC_ERR

        'Etablere standard skriveroppsett for printere
        If Not IsNothing(Skrivere) Then
            For x As Integer = 0 To UBound(Skrivere)
                If Skrivere(x).DefPrinter = True Then
                    DefPrinter = Skrivere(x).Navn
                    For Y As Integer = 0 To PrinterCount
                        If Len(GetSetting(AppName, GetRegName(Y), "PrinterName", "")) = 0 Then
                            If Len(DefPrinter) > 0 Then
                                SaveSetting(AppName, GetRegName(Y), "PrinterName", DefPrinter)
                                SaveSetting(AppName, GetRegName(Y), "Format", 1)
                                SaveSetting(AppName, GetRegName(Y), "PaperBin", 0)
                                ' Picks the first paper of the default printer whose name contains
                                ' A4, ignoring case. InStr returns the 1-based position, so any
                                ' non-zero result counts as a match; if none matches, PaperSize is
                                ' not written. When Ark is Nothing, the upper bound of -1 makes
                                ' the loop run zero times.
                                For intCounter As Integer = 0 To If(IsNothing(Ark), -1, UBound(Ark))
                                    'Find value by using Instr command.
                                    If Ark(intCounter).ID = Skrivere(x).ID AndAlso InStr(Ark(intCounter).Navn, "A4", CompareMethod.Text) Then
                                        SaveSetting(AppName, GetRegName(Y), "PaperSize", Ark(intCounter).Nr)
                                        Exit For
                                    End If
                                Next
                                SaveSetting(AppName, GetRegName(Y), "VisDialog", 0)
                                SaveSetting(AppName, GetRegName(Y), "Vis", 1)
                                SaveSetting(AppName, GetRegName(Y), "Copies", 1)
                            End If
                        End If
                    Next

                    ' Only the first default printer is used.
                    Exit For
                End If
            Next
            Exit Sub
        End If

        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next


    End Sub

    Private Sub cboSkriver_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSkriver.Leave
        On Error GoTo PROC_ERR
        ' Saves only a name that matches an installed printer's DeviceName and a list item.
        For x As Integer = 0 To cboSkriver.Items.Count - 1
            For Each Item As Printer In Printers
                If Item.DeviceName = cboSkriver.Text AndAlso cboSkriver.Items(x).Text = cboSkriver.Text Then
                    SaveSetting(AppName, strKey, "PrinterName", cboSkriver.Text)
                    Exit For
                End If
            Next
        Next
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next


    End Sub


    ''' <summary>
    ''' Grows each array by one element at a time with ReDim Preserve. SkuffNr and ArkNr are running
    ''' counts across all printers, while FCount and ArkCount restart at 0 for each printer. With no
    ''' installed printers, Skrivere stays Nothing, which the callers test for.
    ''' </summary>
    Private Sub HentSkrivere()
        Dim PCount As Integer = 0, FCount As Integer = 0
        Dim ArkNr As Integer = 0, SkuffNr As Integer = 0
        Dim pd As System.Drawing.Printing.PrintDocument

        For PCount = 0 To PrinterSettings.InstalledPrinters.Count - 1
            ReDim Preserve Skrivere(PCount)
            With Skrivere(PCount)
                .ID = PCount
                .Navn = PrinterSettings.InstalledPrinters.Item(PCount)
                ' A new PrintDocument pointed at each printer by name exposes that printer's
                ' default flag, trays and paper sizes.
                pd = New PrintDocument
                pd.PrinterSettings.PrinterName = PrinterSettings.InstalledPrinters(PCount)
                If pd.PrinterSettings.IsDefaultPrinter Then .DefPrinter = True Else .DefPrinter = False

                For FCount = 0 To pd.PrinterSettings.PaperSources.Count - 1
                    ReDim Preserve Skuff(SkuffNr)
                    With Skuff(SkuffNr)
                        .ID = PCount
                        .Navn = pd.PrinterSettings.PaperSources.Item(FCount).SourceName
                        .Nr = FCount
                        SkuffNr = SkuffNr + 1
                    End With
                Next

                For ArkCount As Integer = 0 To pd.PrinterSettings.PaperSizes.Count - 1
                    ReDim Preserve Ark(ArkNr)
                    With Ark(ArkNr)
                        .ID = PCount
                        .Navn = pd.PrinterSettings.PaperSizes.Item(ArkCount).PaperName
                        .Nr = ArkCount
                        ArkNr = ArkNr + 1
                    End With
                Next
            End With
        Next
        Exit Sub
    End Sub

    Private Sub cboSkriver_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSkriver.SelectedIndexChanged
        'Sett inn skuff
        On Error GoTo PROC_ERR
        ' Refills the tray and paper lists with only the entries whose ID matches the selected
        ' printer, then selects the first of each.
        If Not IsNothing(Skrivere) Then
            For x As Integer = 0 To UBound(Skrivere)
                ' The item's value was set to the printer ID in Load, which ties the list entry
                ' back to Skrivere.
                If Skrivere(x).ID = cboSkriver.Items.Item(cboSkriver.SelectedIndex).Value Then
                    cboSkuff.Items.Clear()
                    For y As Integer = 0 To UBound(Skuff)
                        If Skuff(y).ID = Skrivere(x).ID Then
                            cboSkuff.Items.Add(Skuff(y).Navn, Skuff(y).Nr)
                        End If
                    Next
                    cboSkuff.SelectedIndex = 0

                    cboArk.Items.Clear()
                    For y As Integer = 0 To UBound(Ark)
                        If Ark(y).ID = Skrivere(x).ID Then
                            cboArk.Items.Add(Ark(y).Navn, Ark(y).Nr)
                        End If
                    Next
                    cboArk.SelectedIndex = 0
                End If
            Next

        End If
        Exit Sub

PROC_ERR:
        MsgBox(ErrorToString(Err.Number))
        Resume Next
    End Sub


    Private Sub UiTab_SelectedTabChanged(ByVal sender As Object, ByVal e As Janus.Windows.UI.Tab.TabEventArgs) Handles UiTab.SelectedTabChanged

        If Loaded = False Then Exit Sub
        ' The tab's Key is used directly as the section name, so seeded defaults only apply to
        ' tabs whose keys match the names from GetRegName.
        strKey = UiTab.TabPages(UiTab.SelectedIndex).Key
        HentSkriver()
    End Sub

    ''' <summary>
    ''' The printer is selected first because that change refills the tray and paper lists; the
    ''' saved PaperSize and PaperBin are then matched among that printer's entries. Any control
    ''' whose saved value is not in its list keeps its current selection. The saved flags are
    ''' strings converted to Boolean, so both UpdateReg's 0 and 1 and the click handlers' True and
    ''' False read back.
    ''' </summary>
    Private Sub HentSkriver()
        'Velg aktuell skriver
        Dim a As Integer
        For x As Integer = 0 To cboSkriver.Items.Count - 1
            If cboSkriver.Items(x).Text = GetSetting(AppName, strKey, "PrinterName", "") Then
                cboSkriver.SelectedIndex = x

                'Sett skuff som default hvis printer eksisterer
                If Not IsNothing(Skrivere) Then
                    For y As Integer = 0 To PrinterSettings.InstalledPrinters.Count - 1
                        If PrinterSettings.InstalledPrinters(y) = cboSkriver.Items(x).Text Then
                            a = Skrivere(y).ID
                            Exit For
                        End If
                    Next
                End If

                Exit For
            End If
        Next

        'Velg aktuelt ark
        For x As Integer = 0 To cboArk.Items.Count - 1
            ' Saved values are indexes within the printer's collections; a missing key gives 0,
            ' the first entry.
            If cboArk.Items(x).Value = GetSetting(AppName, strKey, "PaperSize", 0) Then
                cboArk.SelectedIndex = x
                Exit For
            End If
        Next

        'Velg skuff
        For x As Integer = 0 To cboSkuff.Items.Count - 1
            If cboSkuff.Items(x).Value = GetSetting(AppName, strKey, "PaperBin", 0) Then
                cboSkuff.SelectedIndex = x
                Exit For
            End If
        Next

        'Velg riktig format
        For x As Integer = 0 To cboFormat.Items.Count - 1
            ' A missing Format gives 0, which matches neither item, so the current selection
            ' stays.
            If cboFormat.Items(x).Value = GetSetting(AppName, strKey, "Format", 0) Then
                cboFormat.SelectedIndex = x
                Exit For
            End If
        Next

        'Antall eksemplarer
        txtKopier.Text = GetSetting(AppName, strKey, "Copies", "1")

        'Vis dialog
        chkDialog.Checked = GetSetting(AppName, strKey, "VisDialog", False)

        'Vis forhåndsvisning
        chkVis.Checked = GetSetting(AppName, strKey, "Vis", True)

    End Sub

    Private Sub cboArk_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboArk.Leave
        On Error GoTo PROC_ERR
        ' Saves the paper's index within the selected printer's PaperSizes.
        SaveSetting(AppName, strKey, "PaperSize", cboArk.Items(cboArk.SelectedIndex).Value)
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    Private Sub cboFormat_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFormat.Leave
        On Error GoTo PROC_ERR
        ' Stores 1 or 2, the values given to the two items in Load.
        SaveSetting(AppName, strKey, "Format", cboFormat.Items(cboFormat.SelectedIndex).Value)
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    Private Sub cboSkuff_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSkuff.Leave
        'Pr designene kan det være mange skuffer under en skriver
        'Kan også være samme navn på skuff mellom skrivere
        On Error GoTo PROC_ERR

        ' The value is the tray's index within the selected printer's PaperSources, so it only has
        ' meaning together with the saved PrinterName.
        SaveSetting(AppName, strKey, "PaperBin", cboSkuff.Items(cboSkuff.SelectedIndex).Value)
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    Private Sub chkDialog_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDialog.Click
        'Setter dialogen ved utskrift
        On Error GoTo PROC_ERR

        ' Checked is stored as Boolean text, which HentSkriver converts back.
        SaveSetting(AppName, strKey, "VisDialog", chkDialog.Checked)
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    Private Sub chkVis_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkVis.Click
        On Error GoTo PROC_ERR

        SaveSetting(AppName, strKey, "Vis", chkVis.Checked)
        Exit Sub

PROC_ERR:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        Resume Next
    End Sub

    ''' <summary>
    ''' Closes only; each control has already saved its value on Leave or Click.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub txtKopier_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtKopier.Leave
        ' The text is stored exactly as typed, and HentSkriver puts it back into the box
        ' unchanged.
        SaveSetting(AppName, strKey, "Copies", txtKopier.Text)
    End Sub
End Class
