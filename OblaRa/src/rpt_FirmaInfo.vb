' Builds the header of a company-info report from the current firm. At report start, the firm's
' logo is fetched to a disk file and copied into the logo image. The name and address come from
' Firm, and a contact line comes from the firm's Company row. At report end that logo file is
' deleted, so Diskfile carries the path between the two handlers.
Imports ADODB
Public Class rpt_FirmaInfo

    Private Sub rpt_FirmaInfo_ReportEnd(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        Try
            ' Any error is swallowed, so a missing or empty logo path does not stop the report
            ' from ending.
            Kill(Diskfile)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub rpt_FirmaInfo_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim Rs As Recordset
        Dim Str As String = ""

        Diskfile = Firm.GetLogoFromDatabase

        If Len(Diskfile) > 0 Then
            ' The image is copied into a new Bitmap and then disposed, which releases the file
            ' lock so ReportEnd can delete the file.
            Using tmpLogo As Image = Image.FromFile(Diskfile)
                imgLogo.Image = New Bitmap(tmpLogo)
            End Using
        End If

        Rs = New Recordset
        ' The row must exist for any text to be filled, but only the phone, fax and org number are
        ' read from it.
        Rs.Open("Select * From Company Where ID=" & Firm.ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)
        If Not Rs.EOF Then
            C1.Text = BStr(Firm.Navn)
            C2.Text = BStr(Firm.Adr1)
            C3.Text = BStr(Firm.Adr2)
            C4.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)
            ' Each field is added only when it is neither null nor empty, with a space before it
            ' if text already exists, e.g. phone 123 and org 9 without a fax gives "Tlf: 123
            ' Org.nr.: 9".
            If Not IsDBNull(Rs.Fields("Telefon1").Value) Then
                If Len(Rs.Fields("Telefon1").Value) > 0 Then
                    If Len(Str) = 0 Then
                        Str += "Tlf: " & Rs.Fields("Telefon1").Value
                    Else
                        Str += " Tlf: " & Rs.Fields("Telefon1").Value
                    End If
                End If
            End If
            If Not IsDBNull(Rs.Fields("Telefax").Value) Then
                If Len(Rs.Fields("Telefax").Value) > 0 Then
                    If Len(Str) = 0 Then
                        Str += "Fax: " & Rs.Fields("Telefax").Value
                    Else
                        Str += " Fax: " & Rs.Fields("Telefax").Value
                    End If
                End If
            End If
            If Not IsDBNull(Rs.Fields("OrgNr").Value) Then
                If Len(Rs.Fields("OrgNr").Value) > 0 Then
                    If Len(Str) = 0 Then
                        Str += "Org.nr.: " & Rs.Fields("OrgNr").Value
                    Else
                        Str += " Org.nr.: " & Rs.Fields("OrgNr").Value
                    End If
                End If
            End If
            ' Stays empty when all three fields are missing.
            C5.Text = Str
        End If
        ' Closed whether or not a row was found.
        Rs.Close()
    End Sub
End Class
