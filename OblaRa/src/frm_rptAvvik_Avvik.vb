' Collects a from/to range and an AvvikType choice, then runs Rpt.Avvik_Avvik with them. Load
' lists AvvikType rows by Tekst after a leading <Alle> entry; OK hides the dialog, runs the report
' under a wait cursor, and closes.
Option Strict Off
Option Explicit On
Imports ADODB
Imports Microsoft.VisualBasic.Compatibility
Public Class frm_rptAvvik_Avvik
	Inherits System.Windows.Forms.Form
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	
    Private Sub frm_rptAvvik_Avvik_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim rs As New Recordset

        rs.Open("Select ID, Tekst From AvvikType Order By Tekst", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

        cbo.Items.Clear()
        cbo.Items.Add(New VB6.ListBoxItem("<Alle>", 0))
        Do While Not rs.EOF
            cbo.Items.Add(New VB6.ListBoxItem(rs.Fields("Tekst").Value, rs.Fields("ID").Value))
            Call rs.MoveNext()
        Loop
        rs.Close()
        ' Selecting index 0 makes <Alle> the default, so OK always reads item data from a valid
        ' index.
        cbo.SelectedIndex = 0

    End Sub
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' The dialog is hidden first so it is off screen while the report runs.
        Me.Hide()

        System.Windows.Forms.Cursor.Current = Cursors.WaitCursor
        Call Rpt.Avvik_Avvik(cboFra.Value, cboTil.Value, VB6.GetItemData(cbo, cbo.SelectedIndex))
        System.Windows.Forms.Cursor.Current = Cursors.Default

        Me.Close()
    End Sub
End Class
