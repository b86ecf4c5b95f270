Imports System.Reflection

Public Class StartTests
    <Fact>
    Sub StartenByggerHovedvinduet()
        ' Runs OnCreateMainForm by reflection, as the application framework does at start, then
        ' reads MainForm, a protected property declared on WindowsFormsApplicationBase, to check
        ' that the main window is an MDI container.
        Dim App As New Global.OblaRa.My.MyApplication
        Dim Flagg As BindingFlags = BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance
        GetType(Global.OblaRa.My.MyApplication).GetMethod("OnCreateMainForm", Flagg).Invoke(App, Nothing)
        Dim Hoved As Object = GetType(Global.Microsoft.VisualBasic.ApplicationServices.WindowsFormsApplicationBase).GetProperty("MainForm", Flagg).GetValue(App)
        Assert.IsType(Of Global.OblaRa.frm_Main)(Hoved)
        Assert.True(CType(Hoved, Form).IsMdiContainer)
        CType(Hoved, Form).Dispose()
    End Sub
End Class
