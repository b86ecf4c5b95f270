''' <summary>
''' Button1 runs an rpt_FaktOrdreHead report with KID 8, then previews it in a child window or
''' prints it, chosen by the stored "Vis" setting (true when unset).
''' </summary>
Public Class frm_Temp

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim rpt As New rpt_FaktOrdreHead
        rpt.KID = 8
        If GetSetting(AppName, "rptStandard", "Vis", True) Then
            rpt.Run()
            Dim frm As New PreviewForm(rpt.Document)
            ' The first open form becomes the preview's MDI parent.
            frm.MdiParent = Application.OpenForms(0)
            frm.Text = "Fakt Ordre Hode: "
            frm.Show()
        Else
            rpt.Run()
            rpt.Document.Print(GetSetting(AppName, "rptStandard", "VisDialog", True), False, False)

        End If
    End Sub
End Class
