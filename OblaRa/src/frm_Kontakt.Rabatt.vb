' Runs checks and enable rules for five tiers of txtFom_n, txtTom_n and txtRab_n boxes on
' frm_Kontakt, and tracks edits to them and to txtTittel, txtFNavn, txtENavn and txtEMail. Leave
' handlers test each amount box when focus moves away. If a check fails they show a message and
' call Focus() to send the user back. Timer1 calls Check_Rab_Locks on every tick, so tier 2 to 5
' boxes are enabled or disabled from the values in the tier before them, whatever the user has
' just typed. Every TextChanged handler only sets the shared IsDirty flag to True.
Partial Friend Class frm_Kontakt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Checks two things in order: the text must be numeric, and a nonzero value must not be below
    ''' txtTom_2. IsNumeric is False for an empty box, so leaving the box blank also shows the
    ''' numeric message. For example, with txtTom_2 = 1000, a value of 500 is rejected, while 0,
    ''' 1000 and 1500 pass.
    ''' </summary>
    Private Sub txtFom_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFom_3.Leave
        If Not IsNumeric(txtFom_3.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_3.Focus()
        ElseIf BNum(txtFom_3.Text) <> 0 And BNum(txtFom_3.Text) < BNum(txtTom_2.Text) Then
            MessageBox.Show("Fra beløp må være større enn: " & BNum(txtTom_2.Text), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_3.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This is the same check as for txtFom_3, one tier later: a nonzero value must not be below
    ''' txtTom_3.
    ''' </summary>
    Private Sub txtFom_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFom_4.Leave
        If Not IsNumeric(txtFom_4.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_4.Focus()
        ElseIf BNum(txtFom_4.Text) <> 0 And BNum(txtFom_4.Text) < BNum(txtTom_3.Text) Then
            MessageBox.Show("Fra beløp må være større enn: " & BNum(txtTom_3.Text), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_4.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This is the same check again for the last tier: a nonzero value must not be below txtTom_4.
    ''' </summary>
    Private Sub txtFom_5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFom_5.Leave
        If Not IsNumeric(txtFom_5.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_5.Focus()
        ElseIf BNum(txtFom_5.Text) <> 0 And BNum(txtFom_5.Text) < BNum(txtTom_4.Text) Then
            MessageBox.Show("Fra beløp må være større enn: " & BNum(txtTom_4.Text), "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtFom_5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The txtTom boxes are only checked for being numeric. Their value is not compared with the
    ''' txtFom value of the same tier or with any other box.
    ''' </summary>
    Private Sub txtTom_1_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTom_1.Leave
        If Not IsNumeric(txtTom_1.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTom_1.Focus()
        End If
    End Sub

    Private Sub txtTom_2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTom_2.Leave
        If Not IsNumeric(txtTom_2.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTom_2.Focus()
        End If
    End Sub

    Private Sub txtTom_3_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTom_3.Leave
        If Not IsNumeric(txtTom_3.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTom_3.Focus()
        End If
    End Sub

    Private Sub txtTom_4_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTom_4.Leave
        If Not IsNumeric(txtTom_4.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTom_4.Focus()
        End If
    End Sub

    Private Sub txtTom_5_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTom_5.Leave
        If Not IsNumeric(txtTom_5.Text) Then
            MessageBox.Show("Du kan kun bruke tall her.", "", MessageBoxButtons.OK, MessageBoxIcon.Information)
            txtTom_5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Sets the Enabled state of each tier 2 to 5 from the txtTom and txtRab values of the tier
    ''' directly before it. Nothing cascades: turning off tier 2 does not by itself turn off tier 3,
    ''' because tier 3 reads only tier 2's values.
    ''' </summary>
    Private Sub Check_Rab_Locks()

        ' A tier is locked only when both of its predecessor's txtTom and txtRab values are 0.
        If BNum(txtTom_1.Text) = 0 And BNum(txtRab_1.Text) = 0 Then
            txtFom_2.Enabled = False
            txtTom_2.Enabled = False
            txtRab_2.Enabled = False
        End If

        If BNum(txtTom_2.Text) = 0 And BNum(txtRab_2.Text) = 0 Then
            txtFom_3.Enabled = False
            txtTom_3.Enabled = False
            txtRab_3.Enabled = False
        End If

        If BNum(txtTom_3.Text) = 0 And BNum(txtRab_3.Text) = 0 Then
            txtFom_4.Enabled = False
            txtTom_4.Enabled = False
            txtRab_4.Enabled = False
        End If

        If BNum(txtTom_4.Text) = 0 And BNum(txtRab_4.Text) = 0 Then
            txtFom_5.Enabled = False
            txtTom_5.Enabled = False
            txtRab_5.Enabled = False
        End If

        ' A tier is unlocked only when both of its predecessor's values are above 0. A mixed case
        ' matches neither this block nor the locking blocks above, so the tier keeps whatever
        ' state it already had. Examples of mixed cases are txtTom_1 = 500 with txtRab_1 = 0, or
        ' any negative value. The locking and unlocking tests can never both be true for one tier,
        ' so running all locks before all unlocks gives the same result as any other order.
        If BNum(txtTom_1.Text) > 0 And BNum(txtRab_1.Text) > 0 Then
            txtFom_2.Enabled = True
            txtTom_2.Enabled = True
            txtRab_2.Enabled = True
        End If

        If BNum(txtTom_2.Text) > 0 And BNum(txtRab_2.Text) > 0 Then
            txtFom_3.Enabled = True
            txtTom_3.Enabled = True
            txtRab_3.Enabled = True
        End If

        If BNum(txtTom_3.Text) > 0 And BNum(txtRab_3.Text) > 0 Then
            txtFom_4.Enabled = True
            txtTom_4.Enabled = True
            txtRab_4.Enabled = True
        End If

        If BNum(txtTom_4.Text) > 0 And BNum(txtRab_4.Text) > 0 Then
            txtFom_5.Enabled = True
            txtTom_5.Enabled = True
            txtRab_5.Enabled = True
        End If

    End Sub


    ''' <summary>
    ''' Any change to a tier box marks the form as changed, including text that later fails the
    ''' Leave checks. Enabling or disabling a box does not change its text, so it does not set
    ''' IsDirty.
    ''' </summary>
    Private Sub txtFom_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_1.TextChanged
        IsDirty = True
    End Sub

    Private Sub txtFom_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_2.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtFom_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_3.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtFom_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_4.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtFom_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFom_5.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtRab_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRab_1.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtRab_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRab_2.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtRab_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRab_3.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtRab_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRab_4.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtRab_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRab_5.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtTom_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTom_1.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtTom_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTom_2.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtTom_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTom_3.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtTom_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTom_4.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtTom_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTom_5.TextChanged
        IsDirty = True

    End Sub

    ''' <summary>
    ''' The non-tier boxes txtTittel, txtFNavn, txtENavn and txtEMail set the same IsDirty flag.
    ''' </summary>
    Private Sub txtTittel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTittel.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtFNavn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFNavn.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtENavn_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtENavn.TextChanged
        IsDirty = True

    End Sub

    Private Sub txtEMail_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEMail.TextChanged
        IsDirty = True

    End Sub
    ''' <summary>
    ''' The tier locks are kept current by polling here rather than from the TextChanged handlers. A
    ''' box's Enabled state therefore changes only on the next tick after its predecessor tier is
    ''' edited.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Check_Rab_Locks()

    End Sub
End Class
