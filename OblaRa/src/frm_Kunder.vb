' A customer list form that shows rows from the Kontakt table, joined to PostNr, in a Janus grid,
' filtered by a group picked in a combo box. Clicking a row copies its first cell, the ID, into
' txtID and Kunde.ID. The buttons and the toolbar then act on that ID: they edit or create a
' contact in frm_Kontakt, start an order through frm_NyNota and frm_Nota, or delete the contact.
' After each dialog or deletion HentData reloads the grid. A timer also reloads it when the shared
' flag bUpdateTannlegeGridTann is set.
Option Strict Off
Option Explicit On
Imports Infragistics.Win.UltraWinToolbars
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_Kunder

    ''' <summary>
    ''' Stays False until the group list is filled, so the combo's SelectedIndexChanged handler
    ''' loads data only once the form is ready.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
        Close()
    End Sub

    ''' <summary>
    ''' Fills the combo with six entries whose item data are KundeGruppe values, which HentData
    ''' reads back. Any error is shown as number and description, then cleared.
    ''' </summary>
    Private Sub frm_Tannleger_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        On Error GoTo ErrorHandler
        kGrid.Dock = DockStyle.Fill
        cboKundeGruppe.Items.Clear()
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("<Alle Grupper>", KundeGruppe.GruppeAlle))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 0", KundeGruppe.Gruppe0))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 1", KundeGruppe.Gruppe1))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 2", KundeGruppe.Gruppe2))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 3", KundeGruppe.Gruppe3))
        cboKundeGruppe.Items.Add(New VB6.ListBoxItem("Gruppe 4", KundeGruppe.Gruppe4))
        ' Must be set before SelectedIndex changes. The list starts with no selection after Clear,
        ' so selecting index 0 raises SelectedIndexChanged, and that runs the first HentData.
        IsLoaded = True
        cboKundeGruppe.SelectedIndex = 0

        Exit Sub
ErrorHandler:
        MessageBox.Show(Err.Number & " " & Err.Description)
        Err.Clear()
    End Sub

    ''' <summary>
    ''' Requires a positive BNum of txtID. After the modal dialog closes, the grid is reloaded so
    ''' edits appear.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdEdit.Click
        Dim frm As New frm_Kontakt
        If BNum(txtID.Text) > 0 Then
            frm.ID = txtID.Text
            frm.ShowDialog()
            Call HentData()
        Else
            MessageBox.Show("Velg kunde først.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    ''' <summary>
    ''' ID 0 makes frm_Kontakt create a new contact rather than edit one.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNew.Click
        Dim frm As New frm_Kontakt
        frm.ID = 0
        frm.ShowDialog()
        Call HentData()
    End Sub

    Private Sub frm_Tannleger_Resize(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Resize
    End Sub

    ''' <summary>
    ''' After frm_NyNota closes, a positive Ordre.ID is taken to mean an order was created. It is
    ''' reset to 0 before frm_Nota opens, so a later click does not reopen the same order.
    ''' </summary>
    Private Sub cmdNyOrdre_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNyOrdre.Click
        If txtID.Text > 0 Then
            Dim newForm As New frm_NyNota
            newForm.KundeID = txtID.Text
            newForm.ID = 0
            newForm.ShowDialog()
            HentData()

            If Ordre.ID > 0 Then
                Dim frm As New frm_Nota
                frm.ID = Ordre.ID
                Ordre.ID = 0
                frm.ShowDialog()
            End If

        End If
    End Sub

    ''' <summary>
    ''' A contact is deletable only when TSkjema has no row whose KID equals its ID. The
    ''' confirmation defaults to No, and the recordset is closed on both paths.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        If txtID.Text > 0 Then
            Dim rsc As New ADODB.Recordset
            rsc.Open("Select * From TSkjema Where KID=" & CLng(txtID.Text), LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If rsc.EOF Then
                If MessageBox.Show("Skal denne kunde slettes?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    LabCon.Execute("Delete From Kontakt Where ID=" & CLng(txtID.Text))
                    HentData()
                End If
            Else
                MessageBox.Show("Denne kunden kan ikke slettes da den har registrerte ordre.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
            rsc.Close()
        End If
    End Sub

    ''' <summary>
    ''' Dispatches on the tool Key; most keys repeat the button handlers above.
    ''' </summary>
    Private Sub Tbar_ToolClick(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles Tbar.ToolClick
        Select Case e.Tool.Key
            Case "Ny nota på valgt tannlege"
                If txtID.Text > 0 Then
                    Dim newForm As New frm_NyNota
                    newForm.KundeID = txtID.Text
                    newForm.ID = 0
                    newForm.ShowDialog()
                    HentData()

                    If Ordre.ID > 0 Then
                    Dim frm As New frm_Nota
                    ' frm_Nota opens non-modally as an MDI child of the first open form, tagged
                    ' "Ordre" plus the ID, and only when CheckIfIsLoaded returns False for that
                    ' tag. txtID is then set to 0, so the next action needs a fresh row selection.
                    If CheckIfIsLoaded("Ordre" & Ordre.ID, True) = False Then
                        frm.MdiParent = System.Windows.Forms.Application.OpenForms(0)
                        frm.Tag = "Ordre" & Ordre.ID
                        frm.ID = Ordre.ID
                        frm.IsNyOrdre = True
                        frm.Show()
                        txtID.Text = 0
                    End If
                    ' Reset whether or not a form was opened, so the same order is not picked up
                    ' again.
                    Ordre.ID = 0
                    End If
                End If
            Case "Slett"
                If txtID.Text > 0 Then
                    Dim rsc As New ADODB.Recordset
                    rsc.Open("Select * From TSkjema Where KID=" & CLng(txtID.Text), LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                    If rsc.EOF Then
                        If MessageBox.Show("Skal denne kunden slettes?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                            LabCon.Execute("Delete From Kontakt Where ID=" & CLng(txtID.Text))
                            HentData()
                        End If
                    Else
                        MessageBox.Show("Denne kunden kan ikke slettes da den har registrerte ordre.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End If
                    rsc.Close()
                End If
            Case "Ny"
                Dim frm As New frm_Kontakt
                frm.ID = 0
                frm.ShowDialog()
                HentData()
            Case "Endre"
                Dim frm As New frm_Kontakt
                If BNum(txtID.Text) > 0 Then
                    frm.ID = txtID.Text
                    frm.ShowDialog()
                    HentData()
                Else
                    MessageBox.Show("Velg kunde først.", AppName, MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
            Case "Lukk"
                Close()
            ' Prints the grid landscape with columns sized to fit, using the firm name in the left
            ' footer.
            Case "Skriv ut"
                kGridPrint.DocumentName = "Kunder"
                kGridPrint.PageHeaderCenter = "Kunder"
                kGridPrint.PageFooterLeft = Firm.Navn
                ' Page plus one is printed, so a Page value of 0 gives "Side 1". The
                ' QueryPageSettings handler repeats this for each following page.
                kGridPrint.PageFooterRight = "Side " & kGridPrint.Page + 1
                kGridPrint.DefaultPageSettings.Landscape = True
                kGridPrint.FitColumns = Janus.Windows.GridEX.FitColumnsMode.SizingColumns
                kGridPrint.Print()
        End Select
    End Sub

    Private Sub kGridPrint_QueryPageSettings(ByVal sender As Object, ByVal e As System.Drawing.Printing.QueryPageSettingsEventArgs) Handles kGridPrint.QueryPageSettings
        kGridPrint.PageFooterRight = "Side " & kGridPrint.Page + 1
    End Sub

    Private Sub cboKundeGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKundeGruppe.SelectedIndexChanged
        If IsLoaded = True Then
            HentData()
        End If
    End Sub

    ''' <summary>
    ''' Polls a flag that other code can set. The flag is cleared before reloading, so one request
    ''' causes one reload.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If bUpdateTannlegeGridTann = True Then
            bUpdateTannlegeGridTann = False
            HentData()
        End If
    End Sub

    ''' <summary>
    ''' Column 0 holds Kontakt.ID because HentData selects it first. With several rows selected, the
    ''' last one processed decides txtID and Kunde.ID.
    ''' </summary>
    Private Sub kGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles kGrid.Click
        For Each objItem As Janus.Windows.GridEX.GridEXSelectedItem In kGrid.SelectedItems
            txtID.Text = objItem.GetRow.Cells(0).Value
            Kunde.ID = objItem.GetRow.Cells(0).Value
            Wkr.SettBruker(Wkr.ID)
        Next
    End Sub

    ''' <summary>
    ''' Opens frm_Kontakt for each selected row in turn, reusing one form instance, and reloads
    ''' after each dialog. Errors are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub kGrid_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles kGrid.DoubleClick
        On Error Resume Next
        Dim frm As New frm_Kontakt
        For Each objItem As Janus.Windows.GridEX.GridEXSelectedItem In kGrid.SelectedItems
            frm.ID = objItem.GetRow.Cells(0).Value
            frm.ShowDialog()
            HentData()
        Next
    End Sub


    ''' <summary>
    ''' Builds the customer query from the selected group, opens it as an ADO recordset, and copies
    ''' it through OleDbDataAdapter.Fill into a DataSet table named "result", which becomes the
    ''' grid's data source.
    ''' </summary>
    Private Sub HentData()
        Dim rs As New ADODB.Recordset
        Dim KGr As Short
        Dim sQ As String

        ' The group comes from the combo's item data, not its text. For example, picking "Gruppe
        ' 2" gives KundeGruppe.Gruppe2, and the query filters on KundeGruppe equal to that value.
        KGr = VB6.GetItemData(cboKundeGruppe, cboKundeGruppe.SelectedIndex)
        ' "All groups" still filters on KundeGruppe >= 0, so contacts with a negative group never
        ' appear. The LEFT JOIN keeps contacts whose Post has no PostNr match, leaving
        ' Poststedsnavn empty, and rows are sorted by KundeNr.
        If KGr = KundeGruppe.GruppeAlle Then
            sQ = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Kontakt, " & _
                "Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.Tlf1, Kontakt.Tlf2 " & _
                "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                "WHERE(((Kontakt.KundeGruppe) >= 0)) " & _
                "ORDER BY Kontakt.KundeNr;"
            rs.Open(sQ, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            Dim DataAdapt As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New DataSet

            DataAdapt.Fill(ds, rs, "result")
            kGrid.DataSource = ds.Tables("result")
        Else
            sQ = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Kontakt, " & _
                "Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.Tlf1, Kontakt.Tlf2 " & _
                "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                "WHERE(((Kontakt.KundeGruppe) = " & KGr & ")) " & _
                "ORDER BY Kontakt.KundeNr;"
            rs.Open(sQ, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

            Dim DataAdapt As New System.Data.OleDb.OleDbDataAdapter
            Dim ds As New DataSet

            DataAdapt.Fill(ds, rs, "result")
            kGrid.DataSource = ds.Tables("result")
        End If

    End Sub

End Class
