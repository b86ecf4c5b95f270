' A designer-generated partial Windows Forms class for a dialog built from Janus tabs, edit boxes,
' a calendar combo and grids, plus ActiveX grids and a teeth control placed on the tab pages.
' Public Long and Boolean fields let other code give the form its IDs and mode flags. Private
' fields keep an ADODB recordset and Boolean flags at form level, so they persist across calls on
' the same instance.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frm_Nota
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtMLinkID As System.Windows.Forms.TextBox
    Friend WithEvents txtRef As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents GridPas As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiButton3 As Janus.Windows.EditControls.UIButton
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cboProvet As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents txtKommentar As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtFarge As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtVedlegg As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtFerdigTid As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiTab1 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage1 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GridP As AxGridEX20.AxGridEX
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GridM As AxGridEX20.AxGridEX
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents Tenner As AxTechTeethctrl.Axctl_Tenner
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage7 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents GridA As AxGridEX20.AxGridEX
    Friend WithEvents UiTab2 As Janus.Windows.UI.Tab.UITab
    Friend WithEvents UiTabPage8 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage9 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage10 As Janus.Windows.UI.Tab.UITabPage

    ''' <summary>
    ''' These public fields can be read or assigned from outside the form; as Long they default to 0
    ''' until set.
    ''' </summary>
    Public ID As Long
    Public KID As Long
    Public NotaID As Long
    Public IsKreditNota As Boolean

    Private rsNota As ADODB.Recordset
    ''' <summary>
    ''' These Booleans start as False by language default until code assigns them.
    ''' </summary>
    Private IsDirty As Boolean
    Private PasientID As Long
    Public IsNyOrdre As Boolean
    Private TotalHon As Double
    Private TotalSum As String
    Private IsReadOnly As Boolean
    Private DontSave As Boolean
    Private GettingData As Boolean

    ''' <summary>
    ''' InitializeComponent must run first, or every WithEvents control field stays Nothing and any
    ''' use of it throws.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from finalization, where managed objects must not
        ' be touched. The null check covers forms whose container was never created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both cases so the form's own window resources are released.
        MyBase.Dispose(disposing)
    End Sub

End Class
