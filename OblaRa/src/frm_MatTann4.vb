' The form edits one row of VareMatrBatch: Load fills the colour and station lists, opens a keyset
' recordset on the row whose ID matches the ID field, and calls HentData to copy its fields into
' the controls. On OK, LagreData writes the controls back, adding a row stamped with ID2 in
' MatrTypeID when ID is not positive, then reads the stored ID. With FromNota set, the saved ID
' and texts go back through the shared strPub, strPub2 and MLong, or these are reset on Close.
' Only Load opens the shared recordset, so it must run before HentData or LagreData.
Option Strict Off
Option Explicit On
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6
Friend Class frm_MatTann4
	Inherits System.Windows.Forms.Form
    Public ID As Integer
    Public ID2 As Integer
    Public FromNota As Boolean = False
	
    ''' <summary>
    ''' Shared recordset: Load opens it, HentData reads it, and LagreData adds to or edits it.
    ''' </summary>
    Dim rs As New Recordset
    ''' <summary>
    ''' Stays False while Load fills cboFarge, so setting SelectedIndex there does not reach
    ''' SettKode through the change handler.
    ''' </summary>
    Dim IsLoaded As Boolean
    ''' <summary>
    ''' Becomes True only after Update succeeds; cmdOK_Click checks it because LagreData's error
    ''' handler swallows the error.
    ''' </summary>
    Dim Lagret As Boolean

    Private Sub HentData()
        On Error GoTo ErrHand

        If Not rs.EOF Then
            txtTekst.Text = BStr(rs.Fields("BatchTekst").Value)

            Dim i As Short
            ' Picking the matching item fires cboFarge_SelectedIndexChanged, which rebuilds
            ' cboKode through SettKode, so cboKode.Text must be set after this loop. If no item
            ' matches, the selection is left as it was.
            For i = 0 To cboFarge.Items.Count - 1
                If VB6.GetItemData(cboFarge, i) = rs.Fields("FargeKode").Value Then
                    cboFarge.SelectedIndex = i
                    Exit For
                End If
            Next i

            cboKode.Text = BStr(rs.Fields("Farge").Value)

            ' Status 1, 2 and 3 map to the three option buttons; any other value leaves the
            ' buttons unchanged.
            If rs.Fields("Status").Value = 1 Then
                optLager.Checked = True
            ElseIf rs.Fields("Status").Value = 2 Then 
                optAapen.Checked = True
            ElseIf rs.Fields("Status").Value = 3 Then 
                optTom.Checked = True
            End If

            ' A non-date value, such as a null, leaves the date box blank instead of raising an
            ' error.
            If IsDate(rs.Fields("LagerDato").Value) Then
                cboLager.Value = rs.Fields("LagerDato").Value
            Else
                cboLager.Text = ""
            End If

            If IsDate(rs.Fields("AapnetDato").Value) Then
                cboAapnet.Value = rs.Fields("AapnetDato").Value
            Else
                cboAapnet.Text = ""
            End If

            If IsDate(rs.Fields("TomDato").Value) Then
                cboTom.Value = rs.Fields("TomDato").Value
            Else
                cboTom.Text = ""
            End If

            If IsDate(rs.Fields("HoldDato").Value) Then
                cboHold.Value = rs.Fields("HoldDato").Value
            Else
                cboHold.Text = ""
            End If

            ' Station 0 matches the "<Ingen>" entry that SettAvdeling puts first.
            For i = 0 To cboStasjon.Items.Count() - 1
                If VB6.GetItemData(cboStasjon, i) = rs.Fields("ArbStasjonID").Value Then
                    cboStasjon.SelectedIndex = i
                    Exit For
                End If
            Next i
        End If

        txtNotat.Text = BStr(rs.Fields("Notat").Value)
        Exit Sub
ErrHand: 
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub
    Private Sub LagreData()
        On Error GoTo ErrHand
        Lagret = False

        ' ID of zero or less means a new row. A pending add left by an earlier failed save is
        ' cancelled first, so a retried OK does not stack AddNew calls.
        If ID <= 0 Then
            If Not rs.EOF AndAlso Not rs.BOF AndAlso rs.EditMode = EditModeEnum.adEditAdd Then rs.CancelUpdate()
            rs.AddNew()
            rs.Fields("MatrTypeID").Value = ID2
        End If

        rs.Fields("BatchTekst").Value = BStr(txtTekst.Text)
        ' Item data of the selected colour entry; "<Ingen>" stores 0.
        rs.Fields("FargeKode").Value = VB6.GetItemData(cboFarge, cboFarge.SelectedIndex)
        rs.Fields("Farge").Value = BStr(cboKode.Text)
        ' If no option is checked, Status keeps its current value.
        If optLager.Checked = True Then
            rs.Fields("Status").Value = 1
        ElseIf optAapen.Checked = True Then
            rs.Fields("Status").Value = 2
        ElseIf optTom.Checked = True Then
            rs.Fields("Status").Value = 3
        End If
        ' A blank or invalid date is stored as DBNull rather than as an empty value.
        If IsDate(cboLager.Value) Then
            rs.Fields("LagerDato").Value = cboLager.Value
        Else
            rs.Fields("LagerDato").Value = System.DBNull.Value
        End If
        If IsDate(cboAapnet.Value) Then
            rs.Fields("AapnetDato").Value = cboAapnet.Value
        Else
            rs.Fields("AapnetDato").Value = System.DBNull.Value
        End If
        If IsDate(cboTom.Value) Then
            rs.Fields("TomDato").Value = cboTom.Value
        Else
            rs.Fields("TomDato").Value = System.DBNull.Value
        End If
        If IsDate(cboHold.Value) Then
            rs.Fields("HoldDato").Value = cboHold.Value
        Else
            rs.Fields("HoldDato").Value = System.DBNull.Value
        End If
        rs.Fields("ArbStasjonID").Value = VB6.GetItemData(cboStasjon, cboStasjon.SelectedIndex)
        rs.Fields("Notat").Value = BStr(txtNotat.Text)

        rs.Update()
        ' The new ID is read back after Update, so a second OK edits the same row. For example,
        ' when ID was 0, the first save sets ID to the stored key and the next save skips AddNew.
        If ID <= 0 Then
            ID = rs.Fields("ID").Value
        End If
        Lagret = True
        Exit Sub
ErrHand: 
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub
	
	Private Sub SettAvdeling()
		Dim rs As New ADODB.Recordset
		On Error GoTo ErrHand
		
		rs.Open("Select ID, Navn From Avdeling Order By Navn;", LabCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
        cboStasjon.Items.Clear()
        ' Entry "<Ingen>" with data 0 is always first, so index 0 exists even when Avdeling is
        ' empty.
        cboStasjon.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
		If Not rs.EOF Then
			Do While Not rs.EOF
                cboStasjon.Items.Add(New VB6.ListBoxItem(BStr(rs.Fields("Navn").Value), rs.Fields("ID").Value))
				rs.MoveNext()
			Loop 
		End If
		rs.Close()
        cboStasjon.SelectedIndex = 0
		
		Exit Sub
ErrHand: 
		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
	End Sub

    ''' <summary>
    ''' Farge 0 gives a single blank entry. Any other value lists the FargeSkala rows of that Type
    ''' with "&lt;Alle&gt;" first; with no rows the list is left empty and unselected.
    ''' </summary>
    Private Sub SettKode(ByRef Farge As Short)
        Dim rs As New Recordset
        On Error GoTo ErrHand
        If Farge = 0 Then
            cboKode.Items.Clear()
            cboKode.Items.Add("")
            cboKode.SelectedIndex = 0
        Else
            rs.Open("Select * From FargeSkala Where Type=" & Farge & " Order by Farge", LabCon, CursorTypeEnum.adOpenForwardOnly, LockTypeEnum.adLockReadOnly)
            cboKode.Items.Clear()
            If Not rs.EOF Then
                cboKode.Items.Add("<Alle>")
                Do While Not rs.EOF
                    cboKode.Items.Add(BStr(rs.Fields("Farge").Value))
                    rs.MoveNext()
                Loop
                cboKode.SelectedIndex = 0
            End If
            rs.Close()
        End If
        Exit Sub
ErrHand:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub

	Private Sub cboFarge_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboFarge.SelectedIndexChanged
		If IsLoaded Then
			' Colour data 0 ("<Ingen>") blanks and disables cboKode; any other value enables it
			' and reloads its list.
			If VB6.GetItemData(cboFarge, cboFarge.SelectedIndex) = 0 Then
                SettKode(0)
                cboKode.Enabled = False
            Else
                cboKode.Enabled = True
                SettKode(VB6.GetItemData(cboFarge, cboFarge.SelectedIndex))
            End If
		End If
	End Sub
	
	Private Sub cmdClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClose.Click
		' MLong = -1 with empty strings tells a FromNota caller that nothing was chosen.
		If FromNota = True Then
			strPub = ""
			strPub2 = ""
			MLong = -1
		End If
		Me.Close()
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		On Error GoTo ErrHand
		LagreData()
		' The form stays open when the save failed, so the user can correct the input and retry.
		If Not Lagret Then Exit Sub
		If FromNota = True Then
			' The saved row's ID and texts are handed back for FromNota callers before closing.
			MLong = BNum(ID)
			strPub = BStr(txtTekst.Text)
			strPub2 = BStr(cboKode.Text)
		End If
		Me.Close()
		Exit Sub
ErrHand: 
		MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
		Err.Clear()
	End Sub
	
	Private Sub frm_MatTann4_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		On Error GoTo ErrHand
        IsLoaded = False

        cboLager.Text = ""
        cboAapnet.Text = ""
        cboTom.Text = ""
        ' cboLager is cleared twice; the second assignment has no further effect.
        cboLager.Text = ""
        cboHold.Text = ""

        cboFarge.Items.Clear()
        cboFarge.Items.Add(New VB6.ListBoxItem("<Ingen>", 0))
        cboFarge.Items.Add(New VB6.ListBoxItem("Vita", FargeVita))
        cboFarge.Items.Add(New VB6.ListBoxItem("Chromaskop", FargeChroma))
        cboFarge.Items.Add(New VB6.ListBoxItem("Biodent", FargeBiodent))
        cboFarge.SelectedIndex = 0
        ' Called directly because IsLoaded is still False, so the change handler did nothing.
        SettKode(0)
		
		SettAvdeling()
        IsLoaded = True

        rs = New Recordset
		If ID > 0 Then
            rs.Open("Select * From VareMatrBatch Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs.EOF Then
                HentData()
            End If
        Else
            ' A new batch opened from FromNota is fixed to the optTom status, and its first three
            ' dates are set to today.
            If FromNota = True Then
                optTom.Checked = True
                optLager.Enabled = False
                optAapen.Enabled = False
                cboLager.Value = Today()
                cboAapnet.Value = Today()
                cboTom.Value = Today()
            End If
            ' Opens the table's column layout with a keyset, optimistic cursor so LagreData can
            ' AddNew on it.
            rs.Open("Select * From VareMatrBatch Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        End If
        Exit Sub
ErrHand:
        MsgBox(CStr(Err.Number) & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
    End Sub
End Class
