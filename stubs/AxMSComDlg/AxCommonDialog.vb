' Stand-in for AxMSComDlg.AxCommonDialog (the ActiveX Common Dialog control, not to be had here; an AxHost
' cannot be created under Mono): an invisible Control on frm_Main whose ShowPrinter shows a
' System.Windows.Forms.PrintDialog and, on Cancel with CancelError set, raises VB error 32755 as the original does.
Imports System.ComponentModel
Imports System.Drawing.Printing
Imports System.Windows.Forms

Namespace AxMSComDlg

    Public Class AxCommonDialog
        Inherits Control
        Implements ISupportInitialize

        ''' <summary>VB error number of "Cancel was selected".</summary>
        Public Const cdlCancel As Integer = 32755

        Public Sub New()
            Visible = False ' the dialog control has no face at run time
        End Sub

        ''' <summary>The saved ActiveX state (from the form's resources; not used here).</summary>
        Public Property OcxState As AxHost.State
        Public Property CancelError As Boolean
        Public Property Flags As Integer
        Private m_Settings As New PrinterSettings() ' the printer chosen in the last ShowPrinter

        Public Sub ShowPrinter()
            Using dlg As New PrintDialog()
                dlg.PrinterSettings = m_Settings
                dlg.UseEXDialog = True
                If dlg.ShowDialog(FindForm()) = DialogResult.OK Then
                    m_Settings = dlg.PrinterSettings
                ElseIf CancelError Then
                    Err.Raise(cdlCancel, "CommonDialog", "Cancel was selected.")
                End If
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
