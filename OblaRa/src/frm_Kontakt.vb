' Declares the controls and state fields of a Windows Forms form with text boxes, buttons, a combo
' box, a timer and a Janus GridEX numeric edit box, and handles its construction and disposal. The
' constructor builds the controls through InitializeComponent. Dispose releases the designer's
' component container before the base form cleans up.
Option Strict Off
Option Explicit On

Imports ADODB

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frm_Kontakt
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in this class bind event handlers to these controls. Public
    ''' also exposes them to code outside the form.
    ''' </summary>
    Public WithEvents cmdSaveNew As System.Windows.Forms.Button
    Public WithEvents cmdNew As System.Windows.Forms.Button
    Public WithEvents cmdSave As System.Windows.Forms.Button
    Public WithEvents txtEMail As System.Windows.Forms.TextBox
    Public WithEvents cmdOK As System.Windows.Forms.Button
    Public WithEvents cmdClose As System.Windows.Forms.Button
    Public WithEvents txtMerknad As System.Windows.Forms.TextBox
    Public WithEvents txtTlfPriv As System.Windows.Forms.TextBox
    Public WithEvents txtMobil As System.Windows.Forms.TextBox
    Public WithEvents txtKontakt As System.Windows.Forms.TextBox
    Public WithEvents txtKundeNr As System.Windows.Forms.TextBox
    Public WithEvents txtTlf2 As System.Windows.Forms.TextBox
    Public WithEvents txtTlf1 As System.Windows.Forms.TextBox
    Public WithEvents txtSted As System.Windows.Forms.TextBox
    Public WithEvents txtPost As System.Windows.Forms.TextBox
    Public WithEvents txtAdr2 As System.Windows.Forms.TextBox
    Public WithEvents txtAdr1 As System.Windows.Forms.TextBox
    Public WithEvents txtFirma As System.Windows.Forms.TextBox
    Public WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents Label10 As System.Windows.Forms.Label
    Public WithEvents Label9 As System.Windows.Forms.Label
    Public WithEvents Label8 As System.Windows.Forms.Label
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label5 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' These controls are Friend rather than Public, so only code in the same assembly can reach
    ''' them.
    ''' </summary>
    Friend WithEvents txtFom_1 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents cboKundeGruppe As System.Windows.Forms.ComboBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtRabOrdre As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label

    ''' <summary>
    ''' These fields are Public, so other code can set or read them on a form instance.
    ''' </summary>
    Public ID As Integer
    Public bFromHent As Boolean
    ''' <summary>
    ''' As New creates the recordset when the form is constructed, so the field is not Nothing from
    ''' the start.
    ''' </summary>
    Private kRS As New ADODB.Recordset
    ''' <summary>
    ''' IsDirty starts as False, the default for a Boolean field.
    ''' </summary>
    Private IsDirty As Boolean

    ''' <summary>
    ''' The controls stay Nothing until InitializeComponent runs, so nothing may touch them before
    ''' this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' Managed components are disposed only on an explicit Dispose, not during finalization.
        ' The null check covers a form whose designer never created the container.
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's handle and child controls are released
        ' even when the container is Nothing.
        MyBase.Dispose(Disposing)
    End Sub

End Class
