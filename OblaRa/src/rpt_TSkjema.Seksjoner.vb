' Fills a dental work-form report for the record whose ID is TSkjemaID. At report start the code
' sets the captions and reads a string of tooth flags into eight tooth pictures. It then binds the
' report to a query that joins the form, its patient and the postal place, and copies the
' free-text fields into report members. The checkbox grid is laid out according to the form's
' optValg value. The detail section is then formatted repeatedly, with intCount carrying state
' between Format calls, so that each pass emits one headline and text block and skips the empty
' ones, while BeforePrint sizes a frame shape to that block.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports ADODB
Imports VB6 = Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class rpt_TSkjema
    Inherits DataDynamics.ActiveReports.ActiveReport

    ''' <summary>
    ''' Reads the TannMerk string of the current form and turns its first eight characters into the
    ''' flags Tann1Valgt(0..3) and Tann2Valgt(0..3), each paired with one picture control. A
    ''' selected tooth gets the bitmap resource four above its unselected one: Tann1_1 uses 164 when
    ''' the first character converts to True and 160 otherwise, and Tann2 uses 172..175 against
    ''' 168..171.
    ''' </summary>
    Private Sub TannMerk()
        Dim Pos As Integer
        Dim Rs As ADODB.Recordset

        On Error GoTo feil
        Rs = New ADODB.Recordset
        ' TSkjemaID is concatenated into the SQL text, so it must hold a number for the query to
        ' be valid.
        Rs.Open("Select TannMerk From TSkjema Where ID=" & CStr(TSkjemaID), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        ' When no form matches, every flag and picture keeps the value it had before the call.
        If Rs.EOF = True Then Rs.Close() : Exit Sub
        Pos = 1
        ' Each character goes through CBool, so it must convert, for example "0" or "1". A shorter
        ' string gives an empty Mid result, which fails to convert and jumps to feil, leaving the
        ' remaining teeth untouched; a Null field does the same on the first character.
        Tann1Valgt(0) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        '--- 18
        If Tann1Valgt(0) = True Then Tann1_1.Image = VB6.LoadResPicture(164, VB6.LoadResConstants.ResBitmap) Else Tann1_1.Image = VB6.LoadResPicture(160, VB6.LoadResConstants.ResBitmap)
        Pos = Pos + 1
        Tann1Valgt(1) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann1Valgt(1) = True Then Tann1_2.Image = VB6.LoadResPicture(165, VB6.LoadResConstants.ResBitmap) Else Tann1_2.Image = VB6.LoadResPicture(161, VB6.LoadResConstants.ResBitmap)
        '--- 16
        Pos = Pos + 1
        Tann1Valgt(2) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann1Valgt(2) = True Then Tann1_3.Image = VB6.LoadResPicture(166, VB6.LoadResConstants.ResBitmap) Else Tann1_3.Image = VB6.LoadResPicture(162, VB6.LoadResConstants.ResBitmap)
        Pos = Pos + 1
        Tann1Valgt(3) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann1Valgt(3) = True Then Tann1_4.Image = VB6.LoadResPicture(167, VB6.LoadResConstants.ResBitmap) Else Tann1_4.Image = VB6.LoadResPicture(163, VB6.LoadResConstants.ResBitmap)
        '--- 21
        Pos = Pos + 1
        Tann2Valgt(0) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann2Valgt(0) = True Then Tann2_1.Image = VB6.LoadResPicture(172, VB6.LoadResConstants.ResBitmap) Else Tann2_1.Image = VB6.LoadResPicture(168, VB6.LoadResConstants.ResBitmap)
        '--- 22
        Pos = Pos + 1
        Tann2Valgt(1) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann2Valgt(1) = True Then Tann2_2.Image = VB6.LoadResPicture(173, VB6.LoadResConstants.ResBitmap) Else Tann2_2.Image = VB6.LoadResPicture(169, VB6.LoadResConstants.ResBitmap)
        '--- 23
        Pos = Pos + 1
        Tann2Valgt(2) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann2Valgt(2) = True Then Tann2_3.Image = VB6.LoadResPicture(174, VB6.LoadResConstants.ResBitmap) Else Tann2_3.Image = VB6.LoadResPicture(170, VB6.LoadResConstants.ResBitmap)
        '--- 24
        Pos = Pos + 1
        Tann2Valgt(3) = CBool(Mid(CStr(Rs.Fields("TannMerk").Value), Pos, 1))
        If Tann2Valgt(3) = True Then Tann2_4.Image = VB6.LoadResPicture(175, VB6.LoadResConstants.ResBitmap) Else Tann2_4.Image = VB6.LoadResPicture(171, VB6.LoadResConstants.ResBitmap)
        Rs.Close()
        Exit Sub
' Any failure, including a failing query, is swallowed. The error is cleared and the recordset is
' closed only if it was created and is still open, so the report goes on with whatever flags were
' set so far.
feil:
        Err.Clear()
        If Not Rs Is Nothing AndAlso Rs.State = ObjectStateEnum.adStateOpen Then Rs.Close()
    End Sub


    ''' <summary>
    ''' Replaces the designer captions with resource strings, so the report follows the language of
    ''' the resource file; some controls share one resource ID, for example CheckBox12 and
    ''' CheckBox13 both use 8158.
    ''' </summary>
    Private Sub Translate()
        Label52.Text = VB6.LoadResString(7222) 'Arbeidsbeskrivelse
        Label58.Text = VB6.LoadResString(7220) 'Grys
        Label51.Text = VB6.LoadResString(7221) 'Form & Fargeskjema
        Label34.Text = VB6.LoadResString(7201) 'Funksjonsskjema
        Label38.Text = VB6.LoadResString(7202) 'Valg ½
        Label41.Text = VB6.LoadResString(9) 'Menn
        Label40.Text = VB6.LoadResString(7206) 'Kvinner
        Label56.Text = VB6.LoadResString(7209) 'Rødt
        Label46.Text = VB6.LoadResString(16) 'Dato
        Label1.Text = VB6.LoadResString(7239) 'Underskjev bør ha rundet gingivalrand
        Label35.Text = VB6.LoadResString(7203) 'Valg ¼
        Label36.Text = VB6.LoadResString(7205)  'Valg 1
        Label57.Text = VB6.LoadResString(7208) 'Svakt Rødt
        Label39.Text = VB6.LoadResString(7204) 'Valg ¾
        Label42.Text = VB6.LoadResString(7238) 'Prioritetstannsett når det er fullstendig bordlegging
        Label53.Text = VB6.LoadResString(7211) 'Ferdig
        Label54.Text = VB6.LoadResString(7213) 'Kontrollplater levere/sende
        Label45.Text = VB6.LoadResString(10) 'Kvinner.
        Label37.Text = VB6.LoadResString(7207) 'Valg 2
        CheckBox1.Text = VB6.LoadResString(7218) 'Rundet
        CheckBox3.Text = VB6.LoadResString(7219) 'Fasonert
        Label70.Text = VB6.LoadResString(7212) 'Bitt planer
        Label69.Text = VB6.LoadResString(1217) 'Sider av laboratoriet som skal graves opp
        CheckBox4.Text = VB6.LoadResString(8169) 'B
        CheckBox5.Text = VB6.LoadResString(8168) 'L
        CheckBox6.Text = VB6.LoadResString(8167) 'M
        CheckBox7.Text = VB6.LoadResString(8166) 'D
        CheckBox8.Text = VB6.LoadResString(8165)
        CheckBox9.Text = VB6.LoadResString(8164) 'L
        CheckBox10.Text = VB6.LoadResString(8163) 'B
        CheckBox11.Text = VB6.LoadResString(8161) 'Gingivaloppretting
        Label68.Text = VB6.LoadResString(8160) 'Bukkalt
        Label67.Text = VB6.LoadResString(8159) 'Lingvalt
        CheckBox12.Text = VB6.LoadResString(8158)
        CheckBox13.Text = VB6.LoadResString(8158) 'Fri stående mesio-distal bredde
        CheckBox14.Text = VB6.LoadResString(8157) 'Buko-lingval dybde
        CheckBox15.Text = VB6.LoadResString(8156) 'Bukkal høyde
        CheckBox16.Text = VB6.LoadResString(8155) 'Mesio-distal bredde
        CheckBox17.Text = VB6.LoadResString(8154) 'Mesial høyde
        CheckBox18.Text = VB6.LoadResString(8162) 'Incicovestibulær overbit
        CheckBox19.Text = VB6.LoadResString(8153) 'Distal høyde
        CheckBox20.Text = VB6.LoadResString(7255) 'Incisoli & facetten laget av keramett
        CheckBox21.Text = VB6.LoadResString(7254) 'Canine's hayde reduser - overbit spesilt høy
        CheckBox22.Text = VB6.LoadResString(7253) 'Cun separat mesial del
        CheckBox23.Text = VB6.LoadResString(7252) 'Flat buko-lingval dybde
        CheckBox24.Text = VB6.LoadResString(7251) 'Rund buko-lingval dybde
        CheckBox25.Text = VB6.LoadResString(7250) 'Ingen demarkasjonslinje
        CheckBox26.Text = VB6.LoadResString(7249) 'Tydelig demarkasjonslinje
        CheckBox27.Text = VB6.LoadResString(7248) 'Crista incisal abruptit avsluttet
        CheckBox28.Text = VB6.LoadResString(7247) 'Crista incisal avrundet
        CheckBox29.Text = VB6.LoadResString(7246) 'Mamiloner ikke tydelige
        CheckBox30.Text = VB6.LoadResString(7245) 'Mamiloner vel markerte
        CheckBox31.Text = VB6.LoadResString(7244) 'Flate approksimale flater
        CheckBox32.Text = VB6.LoadResString(7243) 'Konket approksimale flater
        CheckBox33.Text = VB6.LoadResString(7242) 'Spesielt Tanndesign
        CheckBox34.Text = VB6.LoadResString(8152) 'Bredde for individ enhat
        CheckBox35.Text = VB6.LoadResString(7256) 'Bukkal høyde redusere - overbit hags høy
        CheckBox36.Text = VB6.LoadResString(8152) 'Bredde for hele segmentet
        CheckBox37.Text = VB6.LoadResString(7264) 'M & D marginale rygg profil ikke markeret
        CheckBox38.Text = VB6.LoadResString(7269) 'Bukkal rund profil
        CheckBox39.Text = VB6.LoadResString(7268) 'Bukkal svakt spiss Profil
        CheckBox40.Text = VB6.LoadResString(7267) 'Bukkal flat Profil
        CheckBox41.Text = VB6.LoadResString(7266) 'Mesial & Distal kontakt flak
        CheckBox42.Text = VB6.LoadResString(7265) 'Mesial & Distal kontakt bred & flat
        CheckBox43.Text = VB6.LoadResString(7247) 'Konket approksimale flater
        CheckBox44.Text = VB6.LoadResString(7263) 'Fasetter ikke markeret okklusalt
        CheckBox45.Text = VB6.LoadResString(7262) ' Okklusal cups & furset okklusal anatomi Avrundet
        CheckBox46.Text = VB6.LoadResString(7261) 'Tanngruppe har en Enkelt okklusal plan
        CheckBox47.Text = VB6.LoadResString(7260) 'Okklusal plan buet lingualt
        CheckBox48.Text = VB6.LoadResString(7259) 'Tannene i en Tanngruppe har Forskjellige okklusal planer
        CheckBox49.Text = VB6.LoadResString(7258) 'Crista dentinalis flere bakker Vel definert
        CheckBox50.Text = VB6.LoadResString(7257) 'Sentral discal fure  Ikke hoyere En lingual fure
        CheckBox51.Text = VB6.LoadResString(7240) 'Overgang fasett okklusal plan Ingen trinn
        chkDesinfisert.Text = VB6.LoadResString(8576) 'Objektet er desinfisert
    End Sub

    ''' <summary>
    ''' Adjusts the checkbox grid to the form type taken from optValg. Values 1 and 2 both hide the
    ''' same block of checkboxes, txtMetallkantB, txtMetallkantL, Label67 and Label68, and each
    ''' value then moves its own group of checkboxes into three columns at Left 13.25, 16.5 and
    ''' 19.75. Any other value leaves the designed layout unchanged, and inside the body Vis means
    ''' the integer parameter, not the method.
    ''' </summary>
    Private Sub Vis(ByVal Vis As Integer)
        '---- Hvis protetisk restorasjon -------------
        If Vis = 1 Or Vis = 2 Then
            With Me
                .CheckBox4.Visible = False
                .CheckBox5.Visible = False
                .CheckBox6.Visible = False
                .CheckBox7.Visible = False
                .CheckBox8.Visible = False
                .CheckBox9.Visible = False
                .CheckBox10.Visible = False
                .CheckBox18.Visible = False
                .CheckBox11.Visible = False
                .CheckBox12.Visible = False
                .CheckBox13.Visible = False
                .CheckBox14.Visible = False
                .CheckBox15.Visible = False
                .CheckBox16.Visible = False
                .CheckBox17.Visible = False
                .txtMetallkantB.Visible = False
                .txtMetallkantL.Visible = False
                .Label67.Visible = False
                .Label68.Visible = False
            End With
        End If
        '----------- Punsj --------------------------------
        If Vis = 2 Then  '--- Hvis punsj
            With Me
                ' Value 2 places CheckBox19 to CheckBox34 plus CheckBox51 in the three columns:
                ' six, six and five per column.
                .CheckBox19.Left = 13.25
                .CheckBox20.Left = 13.25
                .CheckBox21.Left = 13.25
                .CheckBox22.Left = 13.25
                .CheckBox23.Left = 13.25
                .CheckBox24.Left = 13.25
                .CheckBox25.Left = 16.5
                .CheckBox26.Left = 16.5
                .CheckBox27.Left = 16.5
                .CheckBox28.Left = 16.5
                .CheckBox29.Left = 16.5
                .CheckBox30.Left = 16.5
                .CheckBox31.Left = 19.75
                .CheckBox32.Left = 19.75
                .CheckBox33.Left = 19.75
                .CheckBox34.Left = 19.75
                .CheckBox51.Left = 19.75
            End With
        End If
        '----------------------
        If Vis = 1 Then 'Orthodonti
            With Me
                ' Value 1 places CheckBox35 to CheckBox50 in the same columns: six, five and five
                ' per column.
                .CheckBox35.Left = 13.25
                .CheckBox36.Left = 13.25
                .CheckBox37.Left = 13.25
                .CheckBox38.Left = 13.25
                .CheckBox39.Left = 13.25
                .CheckBox40.Left = 13.25
                .CheckBox41.Left = 16.5
                .CheckBox42.Left = 16.5
                .CheckBox43.Left = 16.5
                .CheckBox44.Left = 16.5
                .CheckBox45.Left = 16.5
                .CheckBox46.Left = 19.75
                .CheckBox47.Left = 19.75
                .CheckBox48.Left = 19.75
                .CheckBox49.Left = 19.75
                .CheckBox50.Left = 19.75
            End With
        End If
    End Sub

    Private Sub rpt_TSkjema_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim SQL As String
        Dim Rs As Recordset
        Dim DS As DataDynamics.ActiveReports.DataSources.SqlDBDataSource
        Dim Rs2 As ADODB.Recordset

        ' Translate and TannMerk depend only on resources and TSkjemaID, so they can run before
        ' the data source is bound.
        Translate()
        With Prn
            .SettPrinter2(Me, "rptStandard", True)
        End With
        SettTenner()
        TannMerk()
        SetToothNr()

        ' Resets the block counter used by Detail_Format, so each run of the report starts again
        ' with the attachment block.
        intCount = 1

        With Me
            '------------------------------------------  Sett printer
            .Dato.Text = Format(Now, "Short Date")
            SQL = "SELECT TSkjema.*, Pasient.Navn, Pasient.Fornavn, Pasient.Adr1, Pasient.Adr2, " & _
                  "Pasient.Postnr, Postadresseregister.Poststedsnavn " & _
                  "FROM (TSkjema LEFT JOIN Pasient ON TSkjema.KID = Pasient.ID) LEFT JOIN " & _
                  "Postadresseregister ON Pasient.Postnr = Postadresseregister.Postnr " & _
                  "WHERE (((TSkjema.ID)=" & CStr(TSkjemaID) & "));"

            ' The bound data source reuses the connection string of LabCon, so it reads the same
            ' database as the ADODB queries here. The left joins keep the form row even when the
            ' patient or postal place is missing, and those columns then come back as Null.
            DS = New DataDynamics.ActiveReports.DataSources.SqlDBDataSource
            DS.ConnectionString = LabCon.ConnectionString
            DS.SQL = SQL
            ' Everything after this line reads .DataSource.Recordset, so the query above must
            ' return the form row for PID, optValg and the text fields to be available.
            .DataSource = DS
            '------------------------------------------------ Set access tid
            SQL = "SELECT BID, RID FROM Journal WHERE Kode = " & oKodeTSkjema & " AND PID = " & _
                .DataSource.Recordset("PID") & " AND RefTBID = " & TSkjemaID
            Rs = New Recordset
            Rs.Open(SQL, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Rs.Close()
            Rs = Nothing

            '------ Globale Variabler -----------------
            .Vis(CInt(.DataSource.Recordset("optValg")))        'Orthodonti eller protetisk
            ' The free-text columns are copied into report members because Detail_Format uses them
            ' one block at a time over several Format calls, rather than binding them directly.
            .strAttach = BStr(.DataSource.Recordset("Vedlegg"))
            .strJobDescription = BStr(.DataSource.Recordset("Arbeid"))
            .strColour = BStr(.DataSource.Recordset("Farge"))
            .strComments = BStr(.DataSource.Recordset("Kommentar"))
            .strDentalLabComments = BStr(.DataSource.Recordset("TeknKommentar"))
            '------ 
            Shape1.Visible = False
            ' The patient's birth date is looked up only when the PasFDato setting under
            ' RALLAVIK/Tekniker is non-zero. The setting defaults to "0", and a value that is not
            ' numeric makes CDbl raise an error inside this handler.
            If CDbl(GetSetting("RALLAVIK", "Tekniker", "PasFDato", "0")) <> 0 Then
                Rs2 = New Recordset
                With Rs2
                    .Open("SELECT FDato, Persnr FROM Pasient WHERE ID = " _
                    & DataSource.Recordset("PID"), LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
                    ' A missing patient clears the text, but a patient whose FDato is Null leaves
                    ' whatever text the control already had.
                    If .EOF = False Then
                        If Not IsDBNull(Rs2.Fields("FDato").Value) Then
                            txtPasFDato.Text = CStr(Rs2.Fields("FDato").Value)
                        End If
                    Else
                        txtPasFDato.Text = ""
                    End If
                    .Close()
                End With
                Rs2 = Nothing
            Else
                txtPasFDato.Text = ""
            End If
        End With
    End Sub

    ''' <summary>
    ''' Sizes Shape1 from the heights of txtData and lblHeadline as they stand just before printing,
    ''' so the frame spans both the headline and the text of the current block.
    ''' </summary>
    Private Sub Detail_BeforePrint(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.BeforePrint
        Shape1.Height = txtData.Height + lblHeadline.Height
    End Sub

    ''' <summary>
    ''' Emits one text block per call and advances intCount across calls. Block 1 (attachment)
    ''' always prints, while blocks 2 to 4 (colour, job description, comments) print only when their
    ''' string is not empty; otherwise the loop moves on within the same call. For example, with
    ''' strColour empty and strJobDescription filled, the second call tries block 2, suppresses it,
    ''' prints block 3 and leaves intCount at 4.
    ''' </summary>
    Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
        Dim Suppress As Boolean = True

        ' Once intCount exceeds 4 the loop body no longer runs, so later Format calls leave
        ' LayoutAction as it is.
        Do While intCount <= 4 And Suppress = True
            Suppress = False
            Select Case intCount
                Case 1
                    lblHeadline.Text = VB6.LoadResString(7217) 'Vedlegg/sjekk-liste:
                    txtData.Text = Me.strAttach
                Case 2
                    If Me.strColour <> "" Then
                        ' HideControls is called for blocks 2 to 4 but not for block 1.
                        HideControls()
                        lblHeadline.Text = VB6.LoadResString(7216) 'Farge:
                        txtData.Text = Me.strColour
                    Else
                        Suppress = True
                    End If
                Case 3
                    If strJobDescription <> "" Then
                        HideControls()
                        lblHeadline.Text = VB6.LoadResString(7214) 'Kommentar:
                        txtData.Text = Me.strJobDescription
                    Else
                        Suppress = True
                    End If
                Case 4
                    If strComments <> "" Then
                        HideControls()
                        lblHeadline.Text = VB6.LoadResString(7215) 'Kommentar
                        txtData.Text = strComments
                    Else
                        Suppress = True
                    End If
            End Select
            ' Incremented before LayoutAction is chosen, so the test against 4 below sees the
            ' number of the next block.
            intCount = intCount + 1
            If Suppress = False Then
                ' A block that has content sets MoveLayout and NextRecord, and Suppress being
                ' False ends the loop for this call.
                Me.LayoutAction = LayoutAction.MoveLayout Or LayoutAction.NextRecord
            ElseIf intCount > 4 Then
                ' When all remaining blocks were empty, intCount is 5 here and PrintSection is
                ' added to the flags; the same condition also ends the loop.
                Me.LayoutAction = LayoutAction.MoveLayout Or LayoutAction.NextRecord Or LayoutAction.PrintSection
            End If
        Loop
    End Sub
End Class
