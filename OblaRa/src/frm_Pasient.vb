' Shows, edits and creates one patient record through an ADODB recordset on the shared connection
' LabCon. Load opens the recordset and fills the text boxes, and every edit handler sets a dirty
' flag. OK writes the boxes back inside a transaction only when that flag is set, and when
' FraOrdre is true it passes the saved row's ID back through MLong. Both buttons close the
' recordset before closing the form.
Imports ADODB

Public Class frm_Pasient

   ''' <summary>
   ''' An ID above zero loads that patient. Otherwise a new record is prepared, with PasNavn, if
   ''' given, placed in the name box.
   ''' </summary>
   Public ID As Long, PasNavn As String
   Public FraOrdre As Boolean = False

   Dim rs As Recordset
   ''' <summary>
   ''' Set by each change handler and reset at the end of Load, so filling the boxes from the
   ''' database does not count as an edit.
   ''' </summary>
   Dim isDirty As Boolean

   Private Sub frm_Pasient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

      rs = New ADODB.Recordset

      If ID > 0 Then
         rs.Open("Select * From Pasient Where ID=" & ID, LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)

         If Not rs.EOF Then
            txtRef.Text = IIf(IsDBNull(rs.Fields("Ref").Value), "", rs.Fields("Ref").Value)
            txtNavn.Text = IIf(IsDBNull(rs.Fields("Navn").Value), "", rs.Fields("Navn").Value)
            txtAdr1.Text = IIf(IsDBNull(rs.Fields("Adr1").Value), "", rs.Fields("Adr1").Value)
            txtAdr2.Text = IIf(IsDBNull(rs.Fields("Adr2").Value), "", rs.Fields("Adr2").Value)
            txtPost.Text = IIf(IsDBNull(rs.Fields("Post").Value), "", rs.Fields("Post").Value)
            If IsDBNull(rs.Fields("Post").Value) Then
               txtSted.Text = ""
            Else
               txtSted.Text = FinnPostSted(rs.Fields("Post").Value)
            End If
            chkSluttet.Checked = rs.Fields("Sluttet").Value
         End If

      Else
         ' Opens the table's columns as an updatable recordset so that cmdOK can call AddNew on
         ' it.
         rs.Open("Select * From Pasient Where ID=0", LabCon, CursorTypeEnum.adOpenKeyset, LockTypeEnum.adLockOptimistic)
         If Len(PasNavn) > 0 Then
            txtNavn.Text = PasNavn
            txtAdr1.Focus()
         End If
      End If

      isDirty = False

   End Sub

   Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
      rs.Close()
      Close()
   End Sub

   Private Sub txtRef_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
      isDirty = True
   End Sub

   Private Sub txtNavn_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNavn.TextChanged
      isDirty = True
   End Sub

   Private Sub txtAdr1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdr1.TextChanged
      isDirty = True
   End Sub

   Private Sub txtAdr2_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdr2.TextChanged
      isDirty = True
   End Sub

   Private Sub txtPost_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPost.TextChanged
      isDirty = True
      ' The place name is looked up only at four characters: "12" clears txtSted, while "1234"
      ' fills it through FinnPostSted.
      If Len(txtPost.Text) = 4 Then
         txtSted.Text = FinnPostSted(txtPost.Text)
      Else
         txtSted.Text = ""
      End If
   End Sub

   Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

      ' An unchanged form closes without writing anything.
      If isDirty Then
         LabCon.BeginTrans()

         If ID = 0 Then
            rs.AddNew()
         End If

         ' Empty boxes are stored as empty strings, not Null.
         rs.Fields("Ref").Value = IIf(txtRef.Text = "", "", txtRef.Text)
         rs.Fields("Navn").Value = IIf(txtNavn.Text = "", "", txtNavn.Text)
         rs.Fields("Adr1").Value = IIf(txtAdr1.Text = "", "", txtAdr1.Text)
         rs.Fields("Adr2").Value = IIf(txtAdr2.Text = "", "", txtAdr2.Text)
         rs.Fields("Post").Value = IIf(txtPost.Text = "", "", txtPost.Text)
         rs.Fields("Sluttet").Value = chkSluttet.Checked

         Try
            rs.Update()
            LabCon.CommitTrans()
         Catch
            rs.CancelUpdate()
            LabCon.RollbackTrans()
            Throw
         End Try

         If FraOrdre Then
            ' Read after Update, so a newly added row also gives its ID.
            MLong = rs.Fields("ID").Value
         End If
      End If

      rs.Close()
      Close()

   End Sub

   Private Sub txtRef_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRef.TextChanged
      isDirty = True
   End Sub

   Private Sub chkSluttet_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSluttet.CheckedChanged
      isDirty = True
   End Sub
End Class
