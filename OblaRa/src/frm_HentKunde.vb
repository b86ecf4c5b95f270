' Lets the user pick a customer from a grid filtered by customer group and by a company-name
' search, and hands the chosen ID back through the shared Kunde.ID. Load fills the group combo and
' only then raises IsLoaded, so selecting the first entry runs the first query. Changing the
' group, pressing Enter in the search box or clicking its button all rebuild the grid's SQL in
' HentData and rebind it. A single click copies the row's ID into txtID for the OK button to
' confirm, while a double click confirms at once.
Option Strict Off

Imports System.Data.SqlClient
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frm_HentKunde

    ''' <summary>
    ''' Stays False until the combo is filled, so selection events raised during Load run no query
    ''' early. Load sets it just before choosing index 0.
    ''' </summary>
    Private IsLoaded As Boolean = False

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If BNum(Me.txtID.Text) > 0 Then
            Kunde.ID = CInt(Me.txtID.Text)
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Private Sub frm_HentKunde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The grid gets its connection string before HentData assigns any RecordSource.
        Me.Grid.DatabaseName = ConStr
        Me.cboKundeGruppe.Items.Clear()


        ' Each entry carries its group value as item data, which HentData reads back. Index 0 is
        ' the all-groups entry, which Load selects first.
        Me.cboKundeGruppe.Items.Add(New ListBoxItem("<Alle Grupper>", KundeGruppe.GruppeAlle))

        Me.cboKundeGruppe.Items.Add(New ListBoxItem("Gruppe 0", KundeGruppe.Gruppe0))
        Me.cboKundeGruppe.Items.Add(New ListBoxItem("Gruppe 1", KundeGruppe.Gruppe1))
        Me.cboKundeGruppe.Items.Add(New ListBoxItem("Gruppe 2", KundeGruppe.Gruppe2))
        Me.cboKundeGruppe.Items.Add(New ListBoxItem("Gruppe 3", KundeGruppe.Gruppe3))
        Me.cboKundeGruppe.Items.Add(New ListBoxItem("Gruppe 4", KundeGruppe.Gruppe4))
        Me.IsLoaded = True
        Me.cboKundeGruppe.SelectedIndex = 0
    End Sub

    Private Sub Grid_ClickEvent(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.ClickEvent
        ' Value(1) is taken as the customer ID and only filled into txtID, leaving confirmation to
        ' the OK button.
        Dim rowdata As GridEX20.JSRowData = Me.Grid.GetRowData(Me.Grid.Row)
        Me.txtID.Text = CStr(rowdata.Value(1))
    End Sub

    Private Sub Grid_DblClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Grid.DblClick
        Dim rowdata As GridEX20.JSRowData = Me.Grid.GetRowData(Me.Grid.Row)
        ' Confirms the double-clicked row directly, without going through txtID.
        Kunde.ID = CInt(rowdata.Value(1))
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub cboKundeGruppe_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboKundeGruppe.SelectedIndexChanged
        If Not Me.IsLoaded Then Return
        HentData()
    End Sub

    Private Sub txtSok_ButtonClick(sender As System.Object, e As System.EventArgs) Handles txtSok.ButtonClick
        HentData()
    End Sub
    Private Sub HentData()
        ' The group comes from the item data stored with the selected combo entry, not from its
        ' shown text.
        Dim KundeGruppe As Short = CShort(VB6.GetItemData(Me.cboKundeGruppe, Me.cboKundeGruppe.SelectedIndex))
        ' The all-groups case still filters on KundeGruppe >= 0, so rows with a negative group
        ' never appear.
        If KundeGruppe = mod_Main.KundeGruppe.GruppeAlle Then
            If Len(txtSok.Text) = 0 Then

                Me.Grid.RecordSource = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.KundeGruppe " & _
                "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                "WHERE Kontakt.KundeGruppe >= 0 " & _
                "ORDER BY Kontakt.Firma;"
            Else
                ' Single quotes in the search text are doubled so they stay inside the LIKE
                ' literal, so Ole's becomes Ole''s. The % on both sides matches the text anywhere
                ' in Firma.
                Me.Grid.RecordSource = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.KundeGruppe " & _
                    "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                    "WHERE Kontakt.KundeGruppe >= 0 AND Kontakt.Firma Like '%" & _
                    Replace(Me.txtSok.Text, "'", "''") & "%' ORDER BY Kontakt.Firma;"
            End If
        Else
            If Len(txtSok.Text) = 0 Then
                ' The group value is concatenated as a number, so with group 2 the filter reads
                ' KundeGruppe = 2.
                Me.Grid.RecordSource = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.KundeGruppe " & _
                        "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                        "WHERE Kontakt.KundeGruppe = " & KundeGruppe & _
                        " ORDER BY Kontakt.Firma;"
            Else
                Me.Grid.RecordSource = "SELECT Kontakt.ID, Kontakt.KundeNr, Kontakt.Firma, Kontakt.Adr1, Kontakt.Post, PostNr.Poststedsnavn, Kontakt.KundeGruppe " & _
                       "FROM Kontakt LEFT JOIN PostNr ON Kontakt.Post = PostNr.Postnr " & _
                       "WHERE Kontakt.KundeGruppe = " & KundeGruppe & _
                       " AND Kontakt.Firma Like '%" & Replace(Me.txtSok.Text, "'", "''") & "%' ORDER BY Kontakt.Firma;"
            End If
        End If
        ' HoldFields is called before Rebind so the grid reloads from the new RecordSource.
        Me.Grid.HoldFields()
        Me.Grid.Rebind()

    End Sub

    Private Sub txtSok_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSok.KeyDown
        ' Enter runs the same search as the search box button.
        If e.KeyCode = Keys.Enter Then

            HentData()
        End If
    End Sub

    Private Sub txtSok_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSok.KeyPress


    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        ' Only a positive value in txtID is accepted. Otherwise the form stays open and Kunde.ID
        ' is left unchanged.
        If BNum(Me.txtID.Text) > 0 Then
            Kunde.ID = CInt(Me.txtID.Text)
            Me.Close()
        End If
    End Sub

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        ' Closes without touching Kunde.ID.
        Me.Close()
    End Sub
End Class
