' Partial form class that declares a group of text boxes and labels for a contact form, with a
' routine that resets its entry fields. Blank clears two address sets, phone, e-mail, company and
' note boxes, and restores the customer number to zero.
Partial Friend Class frm_Kontakt
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets event handlers with Handles clauses receive these controls' events.
    ''' </summary>
    Public WithEvents txtLSted As System.Windows.Forms.TextBox
    Public WithEvents txtLPost As System.Windows.Forms.TextBox
    Public WithEvents txtLAdr2 As System.Windows.Forms.TextBox
    Public WithEvents txtLAdr1 As System.Windows.Forms.TextBox
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents txtFNavn As System.Windows.Forms.TextBox
    Public WithEvents txtTittel As System.Windows.Forms.TextBox
    Public WithEvents Label40 As System.Windows.Forms.Label
    Public WithEvents Label41 As System.Windows.Forms.Label
    Public WithEvents txtENavn As System.Windows.Forms.TextBox
    Public WithEvents Label42 As System.Windows.Forms.Label

    ''' <summary>
    ''' Gives the form an empty state before new entry.
    ''' </summary>
    Private Sub Blank()
        With Me
            ' Assigning the number 0 to Text implicitly converts it to the string "0".
            .txtKundeNr.Text = 0
            .txtLAdr1.Text = ""
            .txtLAdr2.Text = ""
            .txtLPost.Text = ""
            .txtLSted.Text = ""
            .txtFirma.Text = ""
            .txtMobil.Text = ""
            .txtTlfPriv.Text = ""
            .txtEMail.Text = ""
            .txtAdr1.Text = ""
            .txtAdr2.Text = ""
            .txtPost.Text = ""
            .txtSted.Text = ""
            .txtMerknad.Text = ""

        End With
    End Sub

End Class
