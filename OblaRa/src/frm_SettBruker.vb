Option Strict Off
Option Explicit On
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm_SettBruker
	Inherits System.Windows.Forms.Form

	''' <summary>
	''' Journal record ID that OK updates when LoadType is 2; the caller sets it before showing the
	''' form.
	''' </summary>
	Public JrID As Integer
	
	Dim rs As New ADODB.Recordset
	''' <summary>
	''' Chooses the OK action: 1 gives the chosen worker to Wkr, 2 writes it into journal record
	''' JrID; any other value just closes.
	''' </summary>
	Public LoadType As Short

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Select Case LoadType
            Case 1 'sett bruker i worker class
                Wkr.SettBruker((VB6.GetItemData(cboB, cboB.SelectedIndex)))
                SaveSetting(AppName, "Oppsett", "LastBID", CStr(cboB.SelectedIndex))
            Case 2  'Set worker til Journal
                ' Requery reloads and rewinds, so Find scans every row; no match leaves EOF true
                ' and the write is skipped.
                Jr.rs.Requery(-1)
                Jr.rs.Find("ID=" & CStr(JrID), 0, ADODB.SearchDirectionEnum.adSearchForward)
                If Not (Jr.rs.EOF) Then
                    Jr.rs("WID").Value = VB6.GetItemData(cboB, cboB.SelectedIndex)
                    Jr.rs.Update()
                End If
        End Select
        Me.Close()
    End Sub
	
	Private Sub frm_SettBruker_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Dim i As Integer
		cboB.Items.Clear()
		' Element 0 of arr_Worker is skipped, so list index n holds arr_Worker(n + 1).
		For i = 1 To UBound(arr_Worker)
            cboB.Items.Add(New VB6.ListBoxItem(arr_Worker(i).WrkNo & " " & arr_Worker(i).Navn, arr_Worker(i).ID))
		Next 
		' Needs arr_Worker to hold at least one entry after element 0, or this index is out of
		' range.
		cboB.SelectedIndex = 0
	End Sub
End Class
