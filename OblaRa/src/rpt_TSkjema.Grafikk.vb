' Sets up the report's graphics. One routine hides a fixed set of labels, fields and check boxes
' and widens txtData. Another loads an icon resource into a control's Picture, choosing the
' resource from a code value.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports Microsoft.VisualBasic.Compatibility.VB6

Partial Public Class rpt_TSkjema
    Inherits DataDynamics.ActiveReports.ActiveReport

#Region "ActiveReports Designer generated code"
#End Region

    ''' <summary>
    ''' Sets txtData's width to 13.25 in the report's units at the same time as it hides the other
    ''' controls, so the field can take up their space.
    ''' </summary>
    Private Sub HideControls()
        txtData.Width = 13.25
        Label58.Visible = False
        Label51.Visible = False
        Label52.Visible = False
        Field1.Visible = False
        txtAntRontgen.Visible = False
        txtAntAvtrykk.Visible = False
        CheckBox1.Visible = False
        CheckBox3.Visible = False
        chkDesinfisert.Visible = False
    End Sub
    ''' <summary>
    ''' oTann is late-bound as Object, so any control with a Picture property is accepted, and a
    ''' missing property fails only at run time. Select Case tests the cases from top to bottom, so
    ''' if two oKode constants share a value, the earlier case wins.
    ''' </summary>
    Private Sub SettGrafikk(ByVal oTann As Object, ByVal Kode As Long)
        Select Case Kode
            Case oKodeBroledd
                oTann.Picture = Support.LoadResPicture(111, LoadResConstants.ResIcon)
            Case oKodeBropillar
                oTann.Picture = Support.LoadResPicture(102, LoadResConstants.ResIcon)
            Case oKodeImplantat
                oTann.Picture = Support.LoadResPicture(105, LoadResConstants.ResIcon)
            Case oKodeKrone
                oTann.Picture = Support.LoadResPicture(106, LoadResConstants.ResIcon)
            Case oKodePorselen
                oTann.Picture = Support.LoadResPicture(108, LoadResConstants.ResIcon)
            Case oKodeGull
                oTann.Picture = Support.LoadResPicture(104, LoadResConstants.ResIcon)
            Case oKodeProtese
                oTann.Picture = Support.LoadResPicture(109, LoadResConstants.ResIcon)
            Case oKodeEx
                oTann.Picture = Support.LoadResPicture(103, LoadResConstants.ResIcon)
            Case oKodeManglende  'Hudfarge
                oTann.Picture = Support.LoadResPicture(107, LoadResConstants.ResIcon)
            ' Every code not matched above gets resource 110.
            Case Else
                oTann.Picture = Support.LoadResPicture(110, LoadResConstants.ResIcon)
        End Select
    End Sub
    Private Sub SetToothNr()
    End Sub

End Class
