' Lets the user pick a completion date, a time and a kind of timebok. The chosen day's Timebok
' entries are shown in a Janus schedule to help with the choice. The result goes to the shared
' values OblaRa.FERDIG_Dato, FERDIG_Klokke and FERDIG_Timebok. Load fills the combo and calls
' HentData, and each date change calls HentData again. Clicking the calendar fills in the time.
' Closing the form, or OK with an invalid date or time, writes the "00:00:00"/0 values to all
' three instead.
Option Strict Off
Option Explicit On
Imports ADODB
Public Class frm_VelgFerdig
    ''' <summary>
    ''' HentData creates this recordset anew and closes it again on each call.
    ''' </summary>
    Dim rs As Recordset

    Private Sub frm_VelgFerdig_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The earliest date that can be chosen is today.
        Me.cboDato.MinDate = Today
        Me.cboTimebok.Items.Clear()
        ' Each item's data (1–4) is what cmdOK_Click stores in FERDIG_Timebok. Index 0 is selected
        ' by default, so that value starts at 1.
        Me.cboTimebok.Items.Add(New Compatibility.VB6.ListBoxItem("Vanlig timebok", 1))
        Me.cboTimebok.Items.Add(New Compatibility.VB6.ListBoxItem("Protese", 2))
        Me.cboTimebok.Items.Add(New Compatibility.VB6.ListBoxItem("Gull - Porselen", 3))
        Me.cboTimebok.Items.Add(New Compatibility.VB6.ListBoxItem("Gips", 4))
        Me.cboTimebok.SelectedIndex = 0
        Me.Kal.Dates.Clear()
        Me.Kal.Dates.Add(Me.cboDato.Value)
        Call HentData()
    End Sub

    Private Sub Kal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Kal.Click
        ' Copies the start of the clicked time range into txtKlokke as a short time. cmdOK_Click
        ' later requires that this text parses as a date.
        Me.txtKlokke.Text = Format(Me.Kal.SelectedDays.Start, "Short Time")
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing without confirming writes the same values as failed validation in cmdOK_Click.
        OblaRa.FERDIG_Dato = "00:00:00"
        OblaRa.FERDIG_Klokke = "00:00:00"
        OblaRa.FERDIG_Timebok = 0
        Me.Close()
    End Sub
    Private Sub HentData()
        rs = New Recordset
        ' Reads rows whose Dato falls from cboDato.Value up to one day later. For example, a value
        ' D gives D <= Dato < D + 1 day.
        rs.Open("Select * From Timebok Where Dato>=" & sqlDato(cboDato.Value) & " AND Dato <" & sqlDato(DateAdd(DateInterval.Day, 1, cboDato.Value)) & " Order By Dato, Fra, Til", OblaRa.LabCon, _
                    CursorTypeEnum.adOpenKeyset, _
                    LockTypeEnum.adLockOptimistic)
        If Not rs.EOF Then
            Dim apt As Janus.Windows.Schedule.ScheduleAppointment
            Me.Kal.Dates.Clear()
            Me.Kal.Dates.Add(Me.cboDato.Value)
            Me.Kal.Appointments.Clear()
            While Not rs.EOF
                ' Rows with no Dato are skipped. The end time is Dato plus Lengde minutes, so
                ' 09:00 with Lengde 30 ends at 09:30.
                If Not IsDBNull(rs.Fields("Dato").Value) Then
                    apt = New Janus.Windows.Schedule.ScheduleAppointment
                    apt.EndTime = DateAdd(DateInterval.Minute, rs.Fields("Lengde").Value, CDate(rs.Fields("Dato").Value))
                    apt.StartTime = CDate(rs.Fields("Dato").Value)
                    apt.Text = BStr(rs.Fields("Tekst").Value)
                    Me.Kal.Appointments.Add(apt)
                End If
                rs.MoveNext()
            End While
        Else
            ' Tømmer gauen...
            Me.Kal.Dates.Clear()
            Me.Kal.Dates.Add(Me.cboDato.Value)
            ' With no rows, the old appointments are still cleared, so a previous day's entries
            ' don't stay on the schedule.
            Me.Kal.Appointments.Clear()
        End If
        rs.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If Not IsDate(Me.cboDato.Value) Then
            MsgBox("Velg dato og klokke for ferdigstillelse.", MsgBoxStyle.Information)
            OblaRa.FERDIG_Dato = "00:00:00"
            OblaRa.FERDIG_Klokke = "00:00:00"
            OblaRa.FERDIG_Timebok = 0
            Exit Sub
        End If
        ' The time must be valid too. Otherwise the three shared values are reset and the form
        ' stays open.
        If Not IsDate(Me.txtKlokke.Text) Then
            MsgBox("Velg dato og klokke for ferdigstillelse.", MsgBoxStyle.Information)
            OblaRa.FERDIG_Dato = "00:00:00"
            OblaRa.FERDIG_Klokke = "00:00:00"
            OblaRa.FERDIG_Timebok = 0
            Exit Sub
        End If
        ' The picker value, as text, is joined to the time text with a space.
        OblaRa.FERDIG_Dato = cboDato.Value & " " & Me.txtKlokke.Text
        OblaRa.FERDIG_Klokke = Me.txtKlokke.Text
        OblaRa.FERDIG_Timebok = CInt(Compatibility.VB6.Support.GetItemData(CType(Me.cboTimebok, Control), Me.cboTimebok.SelectedIndex))
        Me.Close()

    End Sub

    Private Sub cboDato_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDato.ValueChanged
        ' HentData resets the schedule's date as well, so this date is set twice.
        Me.Kal.Dates.Clear()
        Me.Kal.Dates.Add(Me.cboDato.Value)
        HentData()
    End Sub
End Class
