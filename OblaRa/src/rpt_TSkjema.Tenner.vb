' Draws the report's tooth chart from the journal rows stored for one form. SettTenner reads the
' TJournal rows whose SkjemaID equals the class's TSkjemaID, using the shared LabCon connection,
' and matches each row's tooth number to one of 32 fixed groups of report controls. For a matched
' row it passes the row's Kode and that tooth's Tann control to SettGrafikk. It then lines up as
' many as three further controls with the tooth by copying its Top. TSkjemaID and LabCon must be
' set before the call.
Partial Public Class rpt_TSkjema
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Builds the chart for the current form in a single pass over the recordset. There are no
    ''' arguments and no return value. All input comes from the database, and all output is
    ''' SettGrafikk calls and Top values on the report's own controls. The routine moves controls
    ''' but never puts them back, so a second call applies the same rows again on top of the first.
    ''' </summary>
    Private Sub SettTenner()
        ' The SQL is built by appending TSkjemaID to the query text. The keyset cursor and
        ' optimistic lock are opened, but rows are only read here. If no row matches, EOF is true
        ' at once, the loop body never runs and nothing on the report changes.
        Dim rsTenner As New ADODB.Recordset
        ' Ordering by Tann means that when several rows carry the same tooth number, their effects
        ' are applied in that order.
        rsTenner.Open("Select * From TJournal Where SkjemaID=" & TSkjemaID & " Order By Tann", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' Each pass handles exactly one row. The loop ends when MoveNext steps past the last row.
        Do While Not rsTenner.EOF
            ' Tann is converted with CInt, so a Null in that column raises an exception and stops
            ' the routine part-way through. Only the 32 values 11–18, 21–28, 31–38 and 41–48 have
            ' a Case. There is no Case Else, so any other number, such as 19 or 51, reaches End
            ' Select with nothing done.
            Select Case CInt(rsTenner.Fields("Tann").Value)
                ' Worked example: a row with Tann 11, Kode 5, Imp 1, Klamme 0 and Feste -1 calls
                ' SettGrafikk(Tann11, 5). It then moves I11 and F11 to Tann11.Top and leaves K11
                ' where it was. Any nonzero flag counts, so -1 and 1 behave the same.
                Case 11  'Tann 11
                    ' Kode is converted with CLng before the call. When two rows share a tooth
                    ' number, SettGrafikk runs once per row on the same Tann control, in the order
                    ' the recordset returns those rows.
                    SettGrafikk(Tann11, CLng(rsTenner.Fields("Kode").Value))
                    ' Imp, Klamme and Feste are tested independently, so one row can move none,
                    ' some or all three companion controls. These lines set only Top; every other
                    ' property of the companions is left as it was.
                    If rsTenner.Fields("Imp").Value <> 0 Then I11.Top = Tann11.Top
                    ' A zero flag does not move a control back. If an earlier row for the same
                    ' tooth already moved it, it stays moved.
                    If rsTenner.Fields("Klamme").Value <> 0 Then K11.Top = Tann11.Top
                    ' Tann11.Top is read after SettGrafikk has run for this row. If SettGrafikk
                    ' changes that control's position, the companions follow the new value rather
                    ' than the old one.
                    If rsTenner.Fields("Feste").Value <> 0 Then F11.Top = Tann11.Top
                ' Every Case repeats the same four steps with its own tooth's controls. When a
                ' block is added or edited, all four control names must change together. Otherwise
                ' one tooth's flags will move another tooth's controls.
                Case 12 'Tann 12
                    SettGrafikk(Tann12, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I12.Top = Tann12.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K12.Top = Tann12.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F12.Top = Tann12.Top
                ' From here on the blocks carry no inline tooth label; the Case value alone ties
                ' each block to its controls.
                Case 13
                    SettGrafikk(Tann13, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I13.Top = Tann13.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K13.Top = Tann13.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F13.Top = Tann13.Top
                Case 14
                    SettGrafikk(Tann14, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I14.Top = Tann14.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K14.Top = Tann14.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F14.Top = Tann14.Top
                Case 15
                    SettGrafikk(Tann15, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I15.Top = Tann15.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K15.Top = Tann15.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F15.Top = Tann15.Top
                Case 16
                    SettGrafikk(Tann16, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I16.Top = Tann16.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K16.Top = Tann16.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F16.Top = Tann16.Top
                Case 17
                    SettGrafikk(Tann17, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I17.Top = Tann17.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K17.Top = Tann17.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F17.Top = Tann17.Top
                Case 18
                    SettGrafikk(Tann18, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I18.Top = Tann18.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K18.Top = Tann18.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F18.Top = Tann18.Top
                ' Numbers jump from 18 to 21, so rows with 19 or 20 match no block. The same
                ' two-number gap lies between each group of eight.
                Case 21
                    SettGrafikk(Tann21, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I21.Top = Tann21.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K21.Top = Tann21.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F21.Top = Tann21.Top
                Case 22
                    SettGrafikk(Tann22, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I22.Top = Tann22.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K22.Top = Tann22.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F22.Top = Tann22.Top
                Case 23
                    SettGrafikk(Tann23, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I23.Top = Tann23.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K23.Top = Tann23.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F23.Top = Tann23.Top
                Case 24
                    SettGrafikk(Tann24, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I24.Top = Tann24.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K24.Top = Tann24.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F24.Top = Tann24.Top
                Case 25
                    SettGrafikk(Tann25, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I25.Top = Tann25.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K25.Top = Tann25.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F25.Top = Tann25.Top
                Case 26
                    SettGrafikk(Tann26, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I26.Top = Tann26.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K26.Top = Tann26.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F26.Top = Tann26.Top
                Case 27
                    SettGrafikk(Tann27, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I27.Top = Tann27.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K27.Top = Tann27.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F27.Top = Tann27.Top
                Case 28
                    SettGrafikk(Tann28, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I28.Top = Tann28.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K28.Top = Tann28.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F28.Top = Tann28.Top
                ' The third group of eight, 31 to 38, follows the same four steps. Here too, each
                ' Case value must agree with the digits in its control names.
                Case 31
                    SettGrafikk(Tann31, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I31.Top = Tann31.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K31.Top = Tann31.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F31.Top = Tann31.Top
                Case 32
                    SettGrafikk(Tann32, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I32.Top = Tann32.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K32.Top = Tann32.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F32.Top = Tann32.Top
                Case 33
                    SettGrafikk(Tann33, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I33.Top = Tann33.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K33.Top = Tann33.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F33.Top = Tann33.Top
                Case 34
                    SettGrafikk(Tann34, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I34.Top = Tann34.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K34.Top = Tann34.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F34.Top = Tann34.Top
                Case 35
                    SettGrafikk(Tann35, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I35.Top = Tann35.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K35.Top = Tann35.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F35.Top = Tann35.Top
                Case 36
                    SettGrafikk(Tann36, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I36.Top = Tann36.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K36.Top = Tann36.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F36.Top = Tann36.Top
                Case 37
                    SettGrafikk(Tann37, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I37.Top = Tann37.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K37.Top = Tann37.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F37.Top = Tann37.Top
                Case 38
                    SettGrafikk(Tann38, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I38.Top = Tann38.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K38.Top = Tann38.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F38.Top = Tann38.Top
                ' The fourth group, 41 to 48, is the last one handled. Any row with a higher tooth
                ' number is skipped.
                Case 41
                    SettGrafikk(Tann41, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I41.Top = Tann41.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K41.Top = Tann41.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F41.Top = Tann41.Top
                Case 42
                    SettGrafikk(Tann42, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I42.Top = Tann42.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K42.Top = Tann42.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F42.Top = Tann42.Top
                Case 43
                    SettGrafikk(Tann43, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I43.Top = Tann43.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K43.Top = Tann43.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F43.Top = Tann43.Top
                Case 44
                    SettGrafikk(Tann44, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I44.Top = Tann44.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K44.Top = Tann44.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F44.Top = Tann44.Top
                Case 45
                    SettGrafikk(Tann45, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I45.Top = Tann45.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K45.Top = Tann45.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F45.Top = Tann45.Top
                Case 46
                    SettGrafikk(Tann46, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I46.Top = Tann46.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K46.Top = Tann46.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F46.Top = Tann46.Top
                Case 47
                    SettGrafikk(Tann47, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I47.Top = Tann47.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K47.Top = Tann47.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F47.Top = Tann47.Top
                ' The final Case. Tann 48 is the highest number that has controls on this report.
                Case 48
                    SettGrafikk(Tann48, CLng(rsTenner.Fields("Kode").Value))
                    If rsTenner.Fields("Imp").Value <> 0 Then I48.Top = Tann48.Top
                    If rsTenner.Fields("Klamme").Value <> 0 Then K48.Top = Tann48.Top
                    If rsTenner.Fields("Feste").Value <> 0 Then F48.Top = Tann48.Top
            End Select
            ' MoveNext sits outside the Select, so skipped rows advance too. Without it, an
            ' unmatched row would keep the loop on the same record forever.
            rsTenner.MoveNext()
        Loop
    End Sub
End Class
