' Collects a from and to date and hands them to Rpt.FaktPrKunde under a wait cursor, then closes;
' Cancel closes without running anything. The form hides itself before the report call and is only
' closed once that call returns. No customer is chosen on this form, so the two date values are
' all that reach the report.
Partial Friend Class frm_rptFaktKunde

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click

        '-- Tar ut fakturert mellom Fra Dato og Til Dato
        '-- Pr. kunde

        Me.Hide()

        Cursor.Current = Cursors.WaitCursor
        Rpt.FaktPrKunde(cboFra.Value, cboTil.Value)
        Cursor.Current = Cursors.Default
        Me.Close()
    End Sub

    Private Sub frm_rptFaktKunde_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset

        rs.Open("Select ID, Navn From Worker Order By Navn", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, _
                ADODB.LockTypeEnum.adLockOptimistic)
        rs.Close()

    End Sub
End Class
