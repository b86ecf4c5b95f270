' Fills the report's tooth diagram from the TJournal rows of one form, chosen by TSkjemaID over
' the LabCon connection, both of which must hold values before SettTenner runs. Each row's Tann
' value picks one group of controls that share a number suffix. The TannNN control is handed to
' SettGrafikk together with the row's Kode, and each nonzero Imp, Klamme or Feste field moves the
' INN, KNN or FNN control to the TannNN control's Top. Only 32 Tann values have a group, and any
' other value leaves the report unchanged. Positions are only ever set here, never reset, so the
' effects of successive rows add up.
Partial Public Class rpt_Nota
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Walks the form's journal rows once, in Tann order, and changes the report's controls in
    ''' place. It returns nothing, so its whole result is the controls' Top values plus whatever
    ''' SettGrafikk does with each Kode.
    ''' </summary>
    Private Sub SettTenner()

        ' The recordset lives only inside this method: it is opened on the next statement and
        ' closed after the loop.
        Dim oRs As New ADODB.Recordset

        ' Ordering by Tann brings the rows for one tooth together. Among those rows the query sets
        ' no order, so for a tooth with duplicate rows it is not fixed which Kode ends up drawn.
        oRs.Open("Select * From TJournal Where SkjemaID=" & TSkjemaID & " Order By Tann", LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF is tested before the first read, so a form with no journal rows skips the loop
        ' entirely and no control is touched.
        While Not oRs.EOF
            ' The tooth number is converted to Integer so it can match the integer Case labels. A
            ' Null Tann makes CInt raise a conversion error here, which stops the loop before any
            ' later row is read.
            Select Case CInt(oRs.Fields("Tann").Value)
                ' The Case labels form four runs of eight (11–18, 21–28, 31–38 and 41–48), and
                ' every run repeats the same four steps. For example, take a row with Tann 24, Imp
                ' -1, Klamme 0 and Feste 1. It calls SettGrafikk with Tann24 and that row's Kode,
                ' and it sets I24.Top and F24.Top to Tann24.Top. K24 stays where it was.
                Case 11
                    ' Kode is passed as the raw field value from the recordset, with no conversion
                    ' in this method, so a Null Kode reaches SettGrafikk as the field's Null
                    ' value.
                    SettGrafikk(Me.Tann11, oRs.Fields("Kode").Value)
                    ' Only Top is written, so the marker keeps its designed Left and lines up
                    ' vertically with its tooth. Any nonzero value, such as -1 or 1, counts as
                    ' set. With zero the marker keeps its current Top, and once a marker has been
                    ' moved, no later row for the same tooth can move it back.
                    If oRs.Fields("Imp").Value <> 0 Then Me.I11.Top = Me.Tann11.Top
                    ' The three flag tests are independent of each other and of Kode, so one row
                    ' can place none, some or all three markers for its tooth.
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K11.Top = Me.Tann11.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F11.Top = Me.Tann11.Top
                Case 12
                    SettGrafikk(Me.Tann12, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I12.Top = Me.Tann12.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K12.Top = Me.Tann12.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F12.Top = Me.Tann12.Top
                Case 13
                    SettGrafikk(Me.Tann13, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I13.Top = Me.Tann13.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K13.Top = Me.Tann13.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F13.Top = Me.Tann13.Top
                Case 14
                    SettGrafikk(Me.Tann14, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I14.Top = Me.Tann14.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K14.Top = Me.Tann14.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F14.Top = Me.Tann14.Top

                Case 15
                    SettGrafikk(Me.Tann15, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I15.Top = Me.Tann15.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K15.Top = Me.Tann15.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F15.Top = Me.Tann15.Top

                Case 16
                    SettGrafikk(Me.Tann16, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I16.Top = Me.Tann16.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K16.Top = Me.Tann16.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F16.Top = Me.Tann16.Top

                Case 17
                    SettGrafikk(Me.Tann17, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I17.Top = Me.Tann17.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K17.Top = Me.Tann17.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F17.Top = Me.Tann17.Top

                Case 18
                    SettGrafikk(Me.Tann18, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I18.Top = Me.Tann18.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K18.Top = Me.Tann18.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F18.Top = Me.Tann18.Top

                ' The second run starts at 21, so values between runs, such as 19, 20 or 29, match
                ' no Case.
                Case 21
                    SettGrafikk(Me.Tann21, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I21.Top = Me.Tann21.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K21.Top = Me.Tann21.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F21.Top = Me.Tann21.Top

                Case 22
                    SettGrafikk(Me.Tann22, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I22.Top = Me.Tann22.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K22.Top = Me.Tann22.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F22.Top = Me.Tann22.Top

                Case 23
                    SettGrafikk(Me.Tann23, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I23.Top = Me.Tann23.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K23.Top = Me.Tann23.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F23.Top = Me.Tann23.Top

                Case 24
                    SettGrafikk(Me.Tann24, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I24.Top = Me.Tann24.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K24.Top = Me.Tann24.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F24.Top = Me.Tann24.Top

                Case 25
                    SettGrafikk(Me.Tann25, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I25.Top = Me.Tann25.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K25.Top = Me.Tann25.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F25.Top = Me.Tann25.Top

                Case 26
                    SettGrafikk(Me.Tann26, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I26.Top = Me.Tann26.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K26.Top = Me.Tann26.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F26.Top = Me.Tann26.Top

                Case 27
                    SettGrafikk(Me.Tann27, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I27.Top = Me.Tann27.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K27.Top = Me.Tann27.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F27.Top = Me.Tann27.Top

                Case 28
                    SettGrafikk(Me.Tann28, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I28.Top = Me.Tann28.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K28.Top = Me.Tann28.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F28.Top = Me.Tann28.Top

                ' The third run follows the same shape. Each Case touches only controls with its
                ' own suffix, so rows for different teeth never affect one another's controls.
                Case 31
                    SettGrafikk(Me.Tann31, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I31.Top = Me.Tann31.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K31.Top = Me.Tann31.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F31.Top = Me.Tann31.Top

                Case 32
                    SettGrafikk(Me.Tann32, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I32.Top = Me.Tann32.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K32.Top = Me.Tann32.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F32.Top = Me.Tann32.Top

                Case 33
                    SettGrafikk(Me.Tann33, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I33.Top = Me.Tann33.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K33.Top = Me.Tann33.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F33.Top = Me.Tann33.Top

                Case 34
                    SettGrafikk(Me.Tann34, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I34.Top = Me.Tann34.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K34.Top = Me.Tann34.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F34.Top = Me.Tann34.Top

                Case 35
                    SettGrafikk(Me.Tann35, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I35.Top = Me.Tann35.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K35.Top = Me.Tann35.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F35.Top = Me.Tann35.Top

                Case 36
                    SettGrafikk(Me.Tann36, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I36.Top = Me.Tann36.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K36.Top = Me.Tann36.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F36.Top = Me.Tann36.Top

                Case 37
                    SettGrafikk(Me.Tann37, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I37.Top = Me.Tann37.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K37.Top = Me.Tann37.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F37.Top = Me.Tann37.Top

                Case 38
                    SettGrafikk(Me.Tann38, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I38.Top = Me.Tann38.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K38.Top = Me.Tann38.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F38.Top = Me.Tann38.Top

                ' Each Case relies on four controls sharing its suffix: TannNN, INN, KNN and FNN.
                ' A Tann value without a Case here has its rows passed over, even if matching
                ' controls exist on the report.
                Case 41
                    SettGrafikk(Me.Tann41, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I41.Top = Me.Tann41.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K41.Top = Me.Tann41.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F41.Top = Me.Tann41.Top

                Case 42
                    SettGrafikk(Me.Tann42, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I42.Top = Me.Tann42.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K42.Top = Me.Tann42.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F42.Top = Me.Tann42.Top

                Case 43
                    SettGrafikk(Me.Tann43, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I43.Top = Me.Tann43.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K43.Top = Me.Tann43.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F43.Top = Me.Tann43.Top

                Case 44
                    SettGrafikk(Me.Tann44, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I44.Top = Me.Tann44.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K44.Top = Me.Tann44.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F44.Top = Me.Tann44.Top

                Case 45
                    SettGrafikk(Me.Tann45, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I45.Top = Me.Tann45.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K45.Top = Me.Tann45.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F45.Top = Me.Tann45.Top

                Case 46
                    SettGrafikk(Me.Tann46, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I46.Top = Me.Tann46.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K46.Top = Me.Tann46.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F46.Top = Me.Tann46.Top

                Case 47
                    SettGrafikk(Me.Tann47, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I47.Top = Me.Tann47.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K47.Top = Me.Tann47.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F47.Top = Me.Tann47.Top

                ' Case 48 is the last label. Values below 11 or above 48 fall through the Select
                ' with no effect and no error.
                Case 48
                    SettGrafikk(Me.Tann48, oRs.Fields("Kode").Value)
                    If oRs.Fields("Imp").Value <> 0 Then Me.I48.Top = Me.Tann48.Top
                    If oRs.Fields("Klamme").Value <> 0 Then Me.K48.Top = Me.Tann48.Top
                    If oRs.Fields("Feste").Value <> 0 Then Me.F48.Top = Me.Tann48.Top

            End Select
            ' MoveNext sits after End Select so that rows whose Tann matches no Case still advance
            ' the cursor. If it were inside the Cases, an unmatched row would be read again
            ' forever.
            oRs.MoveNext()
        End While
        ' Close runs once the loop reaches EOF, including when the query returned no rows at all.
        oRs.Close()
    End Sub

End Class
