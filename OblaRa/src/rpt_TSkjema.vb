' Part of an ActiveReports report class that declares, as designer code, twenty-one checkbox
' controls and private per-report values that the other parts of the class can read and set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class rpt_TSkjema
    Inherits DataDynamics.ActiveReports.ActiveReport

    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in any part of this class handle these checkboxes' events through a
    ''' Handles clause; Friend limits access to the assembly.
    ''' </summary>
    Friend WithEvents CheckBox31 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox32 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox33 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox34 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox51 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox35 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox36 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox37 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox38 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox39 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox40 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox50 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox42 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox43 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox44 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox45 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox46 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox47 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox48 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox49 As DataDynamics.ActiveReports.CheckBox
    Friend WithEvents CheckBox41 As DataDynamics.ActiveReports.CheckBox

    ''' <summary>
    ''' Public, so callers can set it before running the report; it is 0 until then.
    ''' </summary>
    Public TSkjemaID As Long
    ''' <summary>
    ''' Declared without bounds, so both arrays are Nothing until ReDim or assignment, and indexing
    ''' them earlier throws.
    ''' </summary>
    Dim Tann1Valgt() As Boolean
    Dim Tann2Valgt() As Boolean
    ''' <summary>
    ''' Dim at class level makes these fields Private; each string is Nothing until assigned.
    ''' </summary>
    Dim intCount As Integer
    Dim strAttach As String
    Dim strJobDescription As String
    Dim strColour As String
    Dim strComments As String
    Dim strDentalLabComments As String

End Class
