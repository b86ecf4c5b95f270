' Dialog that runs one of two reports over the range chosen in cboFra and cboTil. The caller sets
' LoadType before the form loads: 1 shows the three option buttons, 2 hides them and fills
' cboBruker from the Worker table. On OK, the matching Rpt routine gets the range plus a status
' code or the selected worker's item data, then the form closes.
Option Strict Off
Option Explicit On
Imports ADODB
Friend Class frm_rFaktLogg
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Read in both Load and OK; a value other than 1 or 2 leaves the layout as designed and makes
    ''' OK only close.
    ''' </summary>
    Public LoadType As Short

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Cursor.Current = Cursors.WaitCursor
        Select Case LoadType
            Case 1
                ' optAlle passes 0, optBetalt 1, optUbetalt 2; with none checked, no report runs.
                If optAlle.Checked = True Then
                    Call Rpt.FaktLogg(cboFra.Value, cboTil.Value, 0)
                ElseIf optBetalt.Checked = True Then
                    Call Rpt.FaktLogg(cboFra.Value, cboTil.Value, 1)
                ElseIf optUbetalt.Checked = True Then
                    Call Rpt.FaktLogg(cboFra.Value, cboTil.Value, 2)
                End If
            Case 2
                ' Index 0 is "<Alle>" with item data 0; other entries carry the worker's ID.
                Call Rpt.Saldo(cboFra.Value, cboTil.Value, Microsoft.VisualBasic.Compatibility.VB6.GetItemData(cboBruker, cboBruker.SelectedIndex))
        End Select
        Cursor.Current = Cursors.Default
        Me.Close()
    End Sub

    Private Sub frm_rFaktLogg_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Select Case LoadType
            Case 1 'Fakturaliste
                Me.Text = "Utskrift - Fakturalogg"
                cboBruker.Visible = False
                optAlle.Visible = True
                optBetalt.Visible = True
                optUbetalt.Visible = True
            Case 2 'Saldo
                ' Filled before the combo is shown so OK always has items to read.
                Call SetCbo()
                Me.Text = "Utskrift - Saldo"
                Label1.Text = "Behandler"
                cboBruker.Visible = True
                optAlle.Visible = False
                optBetalt.Visible = False
                optUbetalt.Visible = False
        End Select
    End Sub

    Private Sub SetCbo()
        On Error GoTo GetLTypeErr
        Dim Rs As Recordset = New Recordset
        Rs.Open("Select * From Worker Order By Navn;", LabCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        With Rs
            cboBruker.Items.Clear()
            ' Placeholder entry with item data 0, selected by default.
            cboBruker.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem("<Alle>", 0))
            If Not .EOF Then
                Do While Not .EOF
                    cboBruker.Items.Add(New Microsoft.VisualBasic.Compatibility.VB6.ListBoxItem(BStr(.Fields("Navn").Value), .Fields("ID").Value))
                    .MoveNext()
                Loop
            End If
            cboBruker.SelectedIndex = 0
            .Close()
        End With
        Rs = Nothing
        Exit Sub
GetLTypeErr:
        ' Any database error shows its message and ends the sub without selecting an entry.
        MsgBox(ErrorToString(Err.Number))
        Err.Clear()
    End Sub
End Class
