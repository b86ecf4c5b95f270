Partial Public Class frm_Preview

    Public rpt As Object

    Private Sub frm_Preview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    Public IsDirty As Boolean
    Private Sub frm_Preview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        On Error Resume Next
    End Sub

    Public Sub New()
        InitializeComponent()
    End Sub
End Class

''' <summary>The preview window the reports open: frm_Preview showing a finished report document.</summary>
Public Class PreviewForm
    Inherits frm_Preview
    ''' <summary>
    ''' The base constructor, which calls InitializeComponent, finishes before this line runs, so
    ''' the viewer shows the given document as soon as the form opens.
    ''' </summary>
    Public Sub New(doc As DataDynamics.ActiveReports.Document.Document)
        arv.Document = doc
    End Sub
End Class
