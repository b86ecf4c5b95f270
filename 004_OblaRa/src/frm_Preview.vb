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
