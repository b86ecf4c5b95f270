' Saves an order form and its lines back to the database through ADODB recordsets on the shared
' connection LabCon. The open recordset rsNota holds the order's TSkjema row: Lagre copies the
' form's fields into it inside a transaction, and the close handler calls Lagre unless DontSave is
' set or the order is a credit note, then closes rsNota. Summer and SjekkOgSett_Rabatt build the
' net, VAT, discount and total boxes from the order's Journal rows with Kode oKodeVare. The
' discount routine may rewrite those rows first. The toolbar saves before any report and can
' cancel a new order. The flags bUpdateTimebok and bUpdateNotaoversikt are raised so other views
' know to reload.
Imports ADODB

Partial Public Class frm_Nota
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Closing saves by one of three paths. If DontSave is set, nothing is written. A credit note
    ''' writes only its total. Any other order goes through Lagre. In every case both refresh flags
    ''' are raised and rsNota is closed if it is still open.
    ''' </summary>
    Private Sub frm_Nota_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing


        If DontSave = True Then

        Else
            If IsKreditNota Then
                Dim rs As New Recordset
                rs.Open("Select ID, KreditertFaktID From TSkjema Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs.EOF Then
                Else
                    Dim KreditertFaktura As Long = rs.Fields("KreditertFaktID").Value
                    Dim ss As Double = BNum(txtTotal.Text)
                    If ss < 0 Then ss = ss * -1
                End If

                ' For a credit note, the form total from txtTotal is stored as the order's Sum.
                ' The same total is then stored as Hon on its Kode 4000 journal row. Neither write
                ' is inside a transaction.
                rsNota.Fields("Sum").Value = BNum(txtTotal.Text)
                rsNota.Update()

                rs = New Recordset
                ' Only the first matching Kode 4000 row is changed, and nothing happens if the
                ' order has none.
                rs.Open("Select ID, Hon From Journal Where Kode=4000 And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
                If rs.EOF Then
                Else
                    rs.Fields("Hon").Value = BNum(txtTotal.Text)
                    rs.Update()
                End If
            Else
                Lagre()
            End If
        End If

        bUpdateTimebok = True
        bUpdateNotaoversikt = True
        Threading.Thread.Sleep(500)
        ' rsNota is closed here, after saving, so Lagre must run before this line on the normal
        ' path.
        If rsNota IsNot Nothing AndAlso rsNota.State = ObjectStateEnum.adStateOpen Then rsNota.Close()
    End Sub

    ''' <summary>
    ''' Copies the customer's ID, customer number and company name into KID and the text boxes. If
    ''' no Kontakt row has that ID, KID and the boxes keep their earlier values. An empty Firma
    ''' leaves the name box unchanged.
    ''' </summary>
    Private Sub HentKunde(ByVal KundeID As Long)
        Dim rsKunde As Recordset

        rsKunde = New Recordset
        rsKunde.Open("Select * From Kontakt Where ID=" & KundeID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not rsKunde.EOF Then
            KID = rsKunde.Fields("ID").Value
            txtKNr.Text = rsKunde.Fields("KundeNr").Value
            If Not IsDBNull(rsKunde.Fields("Firma").Value) Then txtNavn.Text = rsKunde.Fields("Firma").Value
        End If
        rsKunde.Close()
    End Sub

    Private Sub HentPas(ByVal PasID As Long)
        Dim rsPas As Recordset

        rsPas = New Recordset
        rsPas.Open("Select * From Pasient Where ID=" & PasID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        ' GettingData is True only while the patient's reference and name are copied into the text
        ' boxes, and it is reset afterwards.
        GettingData = True
        If Not rsPas.EOF Then
            If Not IsDBNull(rsPas.Fields("Ref").Value) Then txtPasRef.Text = rsPas.Fields("Ref").Value
            If Not IsDBNull(rsPas.Fields("Navn").Value) Then txtPasNavn.Text = rsPas.Fields("Navn").Value
        End If
        GettingData = False
        rsPas.Close()
    End Sub

    ''' <summary>
    ''' Status lists only StatusID below 6. Each staff and department list starts with an empty item
    ''' of value 0, which Lagre stores when nothing is picked.
    ''' </summary>
    Private Sub Set_cbo()
        'Fyll cbo'er med forhåndsbestemte verdier
        Dim rs As Recordset

        rs = New Recordset
        rs.Open("Select * From OrdreStatus Where StatusID < 6 Order By StatusID", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        cboStatus.Items.Clear()
        Do While Not rs.EOF
            ' Each status item carries its StatusID as item data. Lagre reads it back with
            ' GetItemData, so the text shown and the value stored can differ.
            cboStatus.Items.Add(New VB6.ListBoxItem(rs.Fields("Status").Value, rs.Fields("StatusID").Value))
            rs.MoveNext()
        Loop
        ' The lowest StatusID below 6 becomes the default, because the query orders by StatusID.
        cboStatus.SelectedIndex = 0
        rs.Close()

        cboAnsatt0.Items.Clear()
        cboAnsatt1.Items.Clear()
        cboAnsatt2.Items.Clear()
        cboAnsatt3.Items.Clear()
        cboAnsvarlig.Items.Clear()
        cboAnsvarlig.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt0.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt1.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt2.Items.Add(New VB6.ListBoxItem("", 0))
        cboAnsatt3.Items.Add(New VB6.ListBoxItem("", 0))

        ' One Worker query, sorted by name, fills all five staff lists, so every list offers the
        ' same people in the same order after the empty item.
        rs = New Recordset
        rs.Open("Select ID, Navn From Worker Order by Navn", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            cboAnsatt0.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt1.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt2.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsatt3.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAnsvarlig.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            rs.MoveNext()
        Loop
        ' Resetting to index 0 selects the empty item, so a freshly filled form stores 0 for each
        ' staff member until one is picked.
        cboAnsatt0.SelectedIndex = 0
        cboAnsatt1.SelectedIndex = 0
        cboAnsatt2.SelectedIndex = 0
        cboAnsatt3.SelectedIndex = 0
        cboAnsvarlig.SelectedIndex = 0
        rs.Close()

        cboAvd0.Items.Clear()
        cboAvd1.Items.Clear()
        cboAvd2.Items.Clear()
        cboAvd3.Items.Clear()
        cboAvd0.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd1.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd2.Items.Add(New VB6.ListBoxItem("", 0))
        cboAvd3.Items.Add(New VB6.ListBoxItem("", 0))

        rs = New Recordset
        rs.Open("Select ID, Navn From Avdeling Order by Navn", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            cboAvd0.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd1.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd2.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            cboAvd3.Items.Add(New VB6.ListBoxItem(rs.Fields("Navn").Value, rs.Fields("ID").Value))
            rs.MoveNext()
        Loop
        cboAvd0.SelectedIndex = 0
        cboAvd1.SelectedIndex = 0
        cboAvd2.SelectedIndex = 0
        cboAvd3.SelectedIndex = 0
        rs.Close()

    End Sub

    ''' <summary>
    ''' Rebuilds the totals from the stored Hon of each goods line (Kode oKodeVare) and writes
    ''' nothing to the database. Lines whose Mva is non-zero add to HonMva and all others to
    ''' HonNetto, and VAT is charged on HonMva alone at Firm.MvaSats percent. For example, a VAT
    ''' line with Hon 200, a non-VAT line with Hon 100 and MvaSats 25 give Netto 300, Mva 50 and
    ''' Total 350.
    ''' </summary>
    Private Sub Summer()
        Dim Ant As Single = 0, Pris As Double = 0, rs1 As Recordset, HonNetto As Double = 0, HonMva As Double = 0, i As Double = 0, Hon As Double = 0, Rabatt As Single = 0, RabattBel As Double = 0


        ' When ID is 0 or below, the text boxes keep whatever they showed before.
        If ID > 0 Then
            rs1 = New Recordset
            rs1.Open("Select ID, Ant, Hon, Pris, Rabatt, Mva, FaktID From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                Do While Not rs1.EOF
                    Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                    Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                    Rabatt = rs1.Fields("Rabatt").Value
                    If rs1.Fields("Mva").Value <> 0 Then
                        HonMva = HonMva + rs1.Fields("Hon").Value
                    Else
                        HonNetto = HonNetto + rs1.Fields("Hon").Value
                    End If
                    If Rabatt > 0 Then
                        ' The discount amount is rebuilt from the line's count and price instead
                        ' of stored. For example, Ant 2, Pris 50 and Rabatt 10 add 10 to
                        ' RabattBel.
                        RabattBel = RabattBel + ((((Ant * Pris) / 100) * Rabatt))
                    End If

                    rs1.MoveNext()
                Loop
            End If
            rs1.Close()
            txtNetto.Text = HonMva + HonNetto
            txtRabatt.Text = RabattBel
            txtMva.Text = (HonMva / 100) * Firm.MvaSats
            txtTotal.Text = HonMva + HonNetto + ((HonMva / 100) * Firm.MvaSats)

        End If

    End Sub

    ''' <summary>
    ''' Writes every editable field back to the TSkjema row through rsNota in one transaction, then
    ''' refreshes the time book. Writes nothing without rsNota (Load opens it only for ID &gt; 0)
    ''' or when the order is shown read-only.
    ''' </summary>
    Private Sub Lagre()
        'En bedre utgave av Oppdater. Hver ny felt i tabell TSkjema bør legges til her!!!!
        If rsNota Is Nothing OrElse rsNota.EOF OrElse IsReadOnly Then Exit Sub

        ' The transaction covers every field write and the Update below, so a failed Update leaves
        ' the row as it was in the database.
        LabCon.BeginTrans()

        ' KID is written only when a customer is loaded, so an order shown without a customer
        ' keeps its stored KID.
        If KID > 0 Then rsNota.Fields("KID").Value = KID
        rsNota.Fields("StatusID").Value = VB6.GetItemData(cboStatus, cboStatus.SelectedIndex)
        If IsDate(txtFerdigTid.Text) Then
            rsNota.Fields("Ferdig").Value = CDate(txtFerdigTid.Text)
        Else
            rsNota.Fields("Ferdig").Value = System.DBNull.Value
        End If
        If IsDate(txtKlokke.Text) Then
            ' Ut keeps only the time of day in short-time form. A box that does not parse as a
            ' date or time clears the column to null.
            rsNota.Fields("Ut").Value = Format(txtKlokke.Text, "Short Time")
        Else
            rsNota.Fields("Ut").Value = System.DBNull.Value
        End If

        'Totalsum
        Dim rs1 As Recordset
        rs1 = New Recordset
        ' Sum is the total of the goods lines' Hon, without VAT, rather than the txtTotal shown on
        ' screen. With no lines, the Sum aggregate is null, so 0 is stored.
        rs1.Open("SELECT Sum(Journal.Hon) AS SumOfHon FROM Journal WHERE (((Journal.TSkjemaID)=" & ID & ") AND ((Journal.Kode)=" & oKodeVare & "))", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
        If Not rs1.EOF Then
            If IsDBNull(rs1.Fields("SumOfHon").Value) Then
                rsNota.Fields("Sum").Value = 0
            Else
                rsNota.Fields("Sum").Value = BNum(rs1.Fields("SumOfHon").Value)
            End If
        Else
            rsNota.Fields("Sum").Value = 0
        End If
        rs1.Close()
        rsNota.Fields("Bok").Value = txtTimebok.Text
        rsNota.Fields("Arbeid").Value = BStr(txtArbBesk.Text)
        rsNota.Fields("PasNavn").Value = BStr(txtPasNavn.Text)
        rsNota.Fields("Kommentar").Value = BStr(txtKommentar.Text)
        rsNota.Fields("NotaTekst").Value = BStr(txtNotaTekst.Text)
        rsNota.Fields("Farge").Value = BStr(txtFarge.Text)
        rsNota.Fields("Vedlegg").Value = BStr(txtVedlegg.Text)
        rsNota.Fields("Notater").Value = BStr(txtNotater.Text)
        rsNota.Fields("Referanse").Value = BStr(txtRef.Text)
        ' Provet is stored only when the combo has text and its value is a date; otherwise the
        ' column is cleared to null.
        If cboProvet.Text <> "" AndAlso IsDate(cboProvet.Value) Then rsNota.Fields("Provet").Value = cboProvet.Value Else rsNota.Fields("Provet").Value = System.DBNull.Value
        ' WID is written only when a real person is picked, so choosing the empty item keeps the
        ' responsible person already stored.
        If VB6.GetItemData(cboAnsvarlig, cboAnsvarlig.SelectedIndex) > 0 Then rsNota.Fields("WID").Value = VB6.GetItemData(cboAnsvarlig, cboAnsvarlig.SelectedIndex)
        rsNota.Fields("PasientID").Value = PasientID

        'Avdeling/ansatte
        rsNota.Fields("Ansatt0").Value = VB6.GetItemData(cboAnsatt0, cboAnsatt0.SelectedIndex)
        ' Unlike WID, the staff and department columns take the chosen item data as is, so the
        ' empty item stores 0 and clears an earlier choice.
        rsNota.Fields("Ansatt1").Value = VB6.GetItemData(cboAnsatt1, cboAnsatt1.SelectedIndex)
        rsNota.Fields("Ansatt2").Value = VB6.GetItemData(cboAnsatt2, cboAnsatt2.SelectedIndex)
        rsNota.Fields("Ansatt3").Value = VB6.GetItemData(cboAnsatt3, cboAnsatt3.SelectedIndex)

        rsNota.Fields("Avd0").Value = VB6.GetItemData(cboAvd0, cboAvd0.SelectedIndex)
        rsNota.Fields("Avd1").Value = VB6.GetItemData(cboAvd1, cboAvd1.SelectedIndex)
        rsNota.Fields("Avd2").Value = VB6.GetItemData(cboAvd2, cboAvd2.SelectedIndex)
        rsNota.Fields("Avd3").Value = VB6.GetItemData(cboAvd3, cboAvd3.SelectedIndex)

        ' If Update fails, the transaction is rolled back and the error goes to the caller, which
        ' then skips the commit and the time-book refresh below.
        Try
            rsNota.Update()
        Catch
            LabCon.RollbackTrans()
            Throw
        End Try
        LabCon.CommitTrans()
        ' The time book is refreshed only after a successful commit.
        Skjema.OppTimebok(ID)

        ' Oppdater oversikten
        bUpdateNotaoversikt = True

    End Sub

    ''' <summary>
    ''' Applies the customer's discount to the order. The discount rate comes from FinnKundeRabatt,
    ''' using the customer in rsNota and the order total from Regn_TotalHon. Goods lines without an
    ''' invoice get their Hon and Rabatt rewritten. Invoiced lines are left as they are but still
    ''' counted in the sums.
    ''' </summary>
    Private Sub SjekkOgSett_Rabatt()
        'Sjekk at pasienten har fått riktig
        '         - Beregn Mva og total
        'NB: Rabattbeløpet skal fortsatt kunne velges som basis for rabatt
        Dim Ant As Single = 0, Pris As Double = 0, rs1 As Recordset, HonNetto As Double = 0, HonMva As Double = 0, Hon As Double = 0, Rabatt As Single = 0, Totalrabatt As Double = 0

        If ID > 0 Then
            TotalHon = Skjema.Regn_TotalHon(ID)
            ' rsNota must be open on the order row here, because its KID is read directly.
            Rabatt = FinnKundeRabatt(rsNota.Fields("KID").Value, TotalHon)
            rs1 = New Recordset
            rs1.Open("Select ID, Ant, Hon, Pris, Rabatt, Mva, FaktID From Journal Where Kode=" & oKodeVare & " And TSkjemaID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
            If Not rs1.EOF Then
                ' The transaction is opened only when goods lines exist. All per-line updates
                ' commit together at the end of the loop.
                LabCon.BeginTrans()
                Do While Not rs1.EOF
                    If Not (rs1.Fields("FaktID").Value > 0) Then
                        'Løs eller kreditnota. Ikke fakturert
                        If Rabatt > 0 Then
                            Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                            Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                            ' The line price is reduced by the discount percent. For example, Ant
                            ' 3, Pris 100 and Rabatt 10 store Hon 270 and add 30 to Totalrabatt.
                            rs1.Fields("Hon").Value = Ant * Pris - (Ant * Pris / 100) * Rabatt
                            rs1.Fields("Rabatt").Value = Rabatt
                            rs1.Update()

                            If rs1.Fields("Mva").Value <> 0 Then
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If

                            Totalrabatt = Totalrabatt + ((Ant * Pris / 100) * Rabatt)
                        Else
                            ' With no customer discount, Hon returns to Ant times Pris and Rabatt
                            ' to 0, which undoes a discount applied on an earlier run.
                            rs1.Fields("Hon").Value = rs1.Fields("Ant").Value * rs1.Fields("Pris").Value
                            rs1.Fields("Rabatt").Value = 0
                            rs1.Update()
                            If rs1.Fields("Mva").Value <> 0 Then
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If
                        End If
                    Else
                        'Fakturert eller Kreditert
                        Pris = IIf(IsDBNull(rs1.Fields("Pris").Value), 0, rs1.Fields("Pris").Value)
                        Ant = IIf(IsDBNull(rs1.Fields("Ant").Value), 0, rs1.Fields("Ant").Value)
                        Rabatt = rs1.Fields("Rabatt").Value
                        ' For an invoiced line with a discount, the amount is recomputed from Ant,
                        ' Pris and its own Rabatt instead of read from Hon.
                        If rs1.Fields("Mva").Value <> 0 Then
                            If rs1.Fields("Rabatt").Value > 0 Then
                                HonMva = HonMva + ((Ant * Pris) - ((Ant * Pris) / 100) * Rabatt)
                            Else
                                HonMva = HonMva + rs1.Fields("Hon").Value
                            End If
                        Else
                            If rs1.Fields("Rabatt").Value > 0 Then
                                HonNetto = HonNetto + ((Ant * Pris) - ((Ant * Pris) / 100) * Rabatt)
                            Else
                                HonNetto = HonNetto + rs1.Fields("Hon").Value
                            End If
                        End If
                    End If

                    rs1.MoveNext()
                Loop
                LabCon.CommitTrans()
            End If
            ' These values are only temporary. Summer runs next and, for any ID above 0,
            ' overwrites all four boxes from the stored Hon values, and its discount box counts
            ' invoiced lines too.
            txtNetto.Text = HonMva + HonNetto
            txtRabatt.Text = Totalrabatt
            txtMva.Text = (HonMva / 100) * Firm.MvaSats
            txtTotal.Text = HonMva + HonNetto + ((HonMva / 100) * Firm.MvaSats)
        End If
        Summer()
    End Sub

    Private Sub TBar_ToolClick(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinToolbars.ToolClickEventArgs) Handles TBar.ToolClick
        Select Case e.Tool.Key
            Case "Preview"
                ' The preview, print and work-card actions run only for a saved order (ID above
                ' 0), and each calls Lagre first so the report reads the current form data.
                If ID > 0 Then
                    Lagre()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    ' StatusID is taken from rsNota after Lagre, so the report gets the status
                    ' just saved. Preview and Print differ only in the last argument.
                    Rpt.Nota(ID, rsNota.Fields("StatusID").Value, True)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            Case "Print"
                If ID > 0 Then
                    Lagre()
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
                    Rpt.Nota(ID, rsNota.Fields("StatusID").Value, False)
                    System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default
                End If
            Case "Standard"
                If ID > 0 Then
                    If MessageBox.Show("Gjøre denne ordre til standardordre?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1) = Windows.Forms.DialogResult.Yes Then
                        ' The standard-order flag is written straight to TSkjema, outside Lagre
                        ' and its transaction, and is never cleared here.
                        LabCon.Execute("Update TSkjema set StandardOrdre=-1 Where ID=" & ID)
                    End If
                End If
            Case "Arbeidskort"
                If ID > 0 Then
                    Lagre()
                    Rpt.ArbeidsKort(ID)
                End If
            Case "Avbryt"
                ' Cancelling a new order deletes it the way the order overview does: status
                ' nSlettet and no appointment left in the book. Nothing else is saved.
                If MessageBox.Show("Avbryte og slette denne nye ordren?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = Windows.Forms.DialogResult.Yes Then
                    SettNotaStatus(ID, Ordrestatus.nSlettet)
                    ' Every Timebok row linked to this order is deleted one at a time.
                    Dim T As Recordset = rsAvID("Select * From Timebok Where TSkjemaID=?", ID)
                    Do While Not T.EOF
                        T.Delete()
                        T.MoveNext()
                    Loop
                    ' DontSave makes the close handler skip all saving, so the cancelled order is
                    ' not written back.
                    DontSave = True
                    bUpdateTimebok = True
                    Me.Close()
                End If
            Case "Lukk"
                ' Closing goes through FormClosing, so this path also saves through Lagre.
                bUpdateTimebok = True
                Me.Close()
        End Select
    End Sub
End Class
