' Dialog where the user picks one of three price groups; OK runs Rpt.Prisliste for that group and
' closes, while Cancel only closes.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.Compatibility

Public Class frm_rptPrisliste
    Private Sub frm_rptPrisliste_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cboPrisGruppe.Items.Clear()
        ' Each item carries its group number (1 to 3) as item data, and OK passes that number, not
        ' the caption.
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris1", 1))
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris2", 2))
        cboPrisGruppe.Items.Add(New VB6.ListBoxItem("Pris3", 3))
        ' Preselects Pris1, so OK passes group 1 if the user changes nothing.
        cboPrisGruppe.SelectedIndex = 0
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Rpt.Prisliste(VB6.GetItemData(cboPrisGruppe, cboPrisGruppe.SelectedIndex))
        Me.Close()
    End Sub
End Class
