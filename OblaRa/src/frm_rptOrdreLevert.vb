' Passes the values of cboFra and cboTil to Rpt.OrdreLevert on OK; Cancel only closes the dialog.
Option Strict Off
Option Explicit On
Friend Class frm_rptOrdreLevert
    Inherits System.Windows.Forms.Form

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' The dialog is hidden before the report call and closed only after that call returns.
        Me.Hide()
        Rpt.OrdreLevert(cboFra.Value, cboTil.Value)
        Me.Close()
    End Sub

End Class
