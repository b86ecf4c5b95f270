' Gathers a start value, an end value and a worker choice, then runs Rpt.Avvik_Ansatt with them.
' Load lists workers by name under a leading <Alle> entry; OK hides the form, runs the report and
' closes it.
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Public Class frm_rptAvvik_Ansatt

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frm_rptAvvik_Ansatt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim rs As New ADODB.Recordset

        rs.Open("Select ID, Navn From Worker Order By Navn", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        cbo.Items.Clear()
        cbo.Items.Add(New VB6.ListBoxItem("<Alle>", 0))

        Do While Not rs.EOF
            cbo.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            rs.MoveNext()
        Loop
        rs.Close()

        ' Preselecting index 0 makes <Alle> the default, so OK passes worker 0 unless another
        ' worker is picked.
        cbo.SelectedIndex = 0
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Hide()

        ' The wait cursor covers only the report call and is reset before the form closes.
        Cursor.Current = Cursors.WaitCursor
        Rpt.Avvik_Ansatt(cboFra.Value, cboTil.Value, VB6.GetItemData(cbo, cbo.SelectedIndex))
        Cursor.Current = Cursors.Default

        Me.Close()
    End Sub


End Class
