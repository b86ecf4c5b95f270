Option Strict Off
Option Explicit On

''' <summary>
''' The About box (key "Om"): the program's name and version from its own assembly, whichever
''' process hosts it. cmdOK closes it through its DialogResult.
''' </summary>
Public Class frm_About

    Private Sub frm_About_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With New Microsoft.VisualBasic.ApplicationServices.AssemblyInfo(GetType(frm_About).Assembly)
            Me.Text = "Om " & .Title
            lblNavn.Text = .ProductName
            lblVersjon.Text = "Versjon " & .Version.ToString
        End With
    End Sub

End Class
