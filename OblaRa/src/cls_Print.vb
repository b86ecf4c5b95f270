' Applies per-report printer settings kept in the registry under mod_Main.AppName, one section per
' report name. SettPrinter fills a PrintDialog's settings from a section and may then show
' frm_Main.CMDialog. It returns False on cancel or error. SettPrinter2 applies the same stored
' values to an ActiveReports report's printer. Before that, it calls UpdatePrinterReg when the
' section's New flag is not True. UpdatePrinterReg rewrites older text values such as "A4" or
' "Stående" as the numbers the other two methods use as list indexes.
Option Strict Off
Option Explicit On

Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Public Class cls_Print

    Function SettPrinter(ByVal UNavn As String, Optional ByVal dblPrinterWidth As Double = 0, Optional ByVal bPortrait As Boolean = False) As Boolean
        Dim MyPrint As New PrintDialog
        Dim PrinterNavn As String

        On Error GoTo FeilPrinter
        If CBool(GetSetting(mod_Main.AppName, UNavn, "New", "False")) = False Then
        End If

        PrinterNavn = GetSetting(mod_Main.AppName, UNavn, "PrinterName", "")
        MyPrint.PrinterSettings = New System.Drawing.Printing.PrinterSettings
        MyPrint.PrinterSettings.PrinterName = PrinterNavn

        With MyPrint.PrinterSettings
            ' Stored PaperBin and PaperSize are used as indexes into the printer's own lists; an
            ' index the printer lacks raises an error and jumps to FeilPrinter.
            .DefaultPageSettings.PaperSource = .DefaultPageSettings.PrinterSettings.PaperSources(Val(GetSetting(mod_Main.AppName, UNavn, "PaperBin", 7)))
            .DefaultPageSettings.PaperSize = .DefaultPageSettings.PrinterSettings.PaperSizes(Val(GetSetting(mod_Main.AppName, UNavn, "PaperSize", 9)))
            .Copies = Val(GetSetting(mod_Main.AppName, UNavn, "Copies", 1))
            ' Format 1 means portrait; any other stored number means landscape.
            If Val(GetSetting(mod_Main.AppName, UNavn, "Format", 1)) = 1 Then
                .DefaultPageSettings.Landscape = False
            Else
                .DefaultPageSettings.Landscape = True
            End If

            dblPrinterWidth = .DefaultPageSettings.PaperSize.Width

            SettPrinter = True
        End With

        ' Unless VisDialog is exactly "True", the method returns True here without showing any
        ' dialog.
        If GetSetting(mod_Main.AppName, UNavn, "VisDialog", "True") <> "True" Then Exit Function


        frm_Main.CMDialog.CancelError = True
        frm_Main.CMDialog.Flags = &H40
        On Error GoTo FeilPrinter
        ' CancelError is set before the dialog is shown, so cancelling it raises an error that
        ' FeilPrinter handles.
        frm_Main.CMDialog.ShowPrinter()
        frm_Main.CMDialog.CancelError = False


        Exit Function
FeilPrinter:
        ' Cancel returns False and turns CancelError back off, so later uses of the dialog do not
        ' raise on cancel.
        If Err.Number = 32755 Then 'cancel
            SettPrinter = False
            frm_Main.CMDialog.CancelError = False
            Exit Function
        End If

        ' Error 380 is reported with a message telling the user to set up the printers again.
        If Err.Number = 380 Then
            SettPrinter = False
            MsgBox("Finner ikke standard skriver. Sjekk printer oppsettet på Kilde - alle andre standard. " & vbLf & "Gå i menyen Innstillinger - Skrivere, og sett oppsettet på nytt.", MsgBoxStyle.Critical)
            Exit Function
        End If

        ' Any other error returns False and shows its number and description.
        SettPrinter = False
        MessageBox.Show(Err.Number & " " & Err.Description)
        Err.Clear()
    End Function

    Sub SettPrinter2(ByRef objPrinter As ActiveReport, ByRef rptStr As String, Optional ByVal bLandscape As Boolean = False)

        ' Each failing step, such as a bad paper index, is skipped, and the remaining settings are
        ' still applied.
        On Error Resume Next

  
        If CBool(GetSetting(mod_Main.AppName, rptStr, "New", "False")) = False Then
            UpdatePrinterReg()
        End If


        With objPrinter.Document.Printer
            ' If no printer name is stored, the report keeps its current printer.
            .PrinterSettings.PrinterName = GetSetting(mod_Main.AppName, rptStr, "PrinterName", .PrinterSettings.PrinterName)
            ' A margin is applied only when its stored value is above zero, so the zeros written
            ' by UpdatePrinterReg leave the report's own margins unchanged.
            If Val(GetSetting(mod_Main.AppName, rptStr, "TopMargin", "0")) > 0 Then .PrinterSettings.DefaultPageSettings.Margins.Top = Val(GetSetting(mod_Main.AppName, rptStr, "TopMargin", "0"))
            If Val(GetSetting(mod_Main.AppName, rptStr, "LeftMargin", "0")) > 0 Then .PrinterSettings.DefaultPageSettings.Margins.Left = Val(GetSetting(mod_Main.AppName, rptStr, "LeftMargin", "0"))
            If Val(GetSetting(mod_Main.AppName, rptStr, "BottomMargin", "0")) > 0 Then .PrinterSettings.DefaultPageSettings.Margins.Bottom = Val(GetSetting(mod_Main.AppName, rptStr, "BottomMargin", "0"))
            If Val(GetSetting(mod_Main.AppName, rptStr, "RightMargin", "0")) > 0 Then .PrinterSettings.DefaultPageSettings.Margins.Right = Val(GetSetting(mod_Main.AppName, rptStr, "RightMargin", "0"))
            .PrinterSettings.DefaultPageSettings.PaperSize = .PrinterSettings.PaperSizes(Val(GetSetting(mod_Main.AppName, rptStr, "PaperSize", 9)))
            .PrinterSettings.DefaultPageSettings.PaperSource = .PrinterSettings.PaperSources(Val(GetSetting(mod_Main.AppName, rptStr, "PaperBin", 7)))


            ' The bLandscape argument overrides the stored Format; the stored value can make a
            ' page landscape but never force portrait when bLandscape is True.
            If bLandscape = True Then
                .PrinterSettings.DefaultPageSettings.Landscape = True
            Else
                If Val(GetSetting(mod_Main.AppName, rptStr, "Format", 1)) = 1 Then
                    .PrinterSettings.DefaultPageSettings.Landscape = False
                Else
                    .PrinterSettings.DefaultPageSettings.Landscape = True
                End If
            End If
            .PrinterSettings.Copies = Val(GetSetting(mod_Main.AppName, rptStr, "Copies", 1))
        End With

    End Sub

    Public Sub UpdatePrinterReg()
        Dim I As Short, rptStr As String = "", sPaperSize As String, sPaperBin As String, sFormat As String

        ' The migration covers the five fixed report sections, in this order.
        For I = 0 To 4
            Select Case I
                Case 0 : rptStr = "rptFaktura"
                Case 1 : rptStr = "rptStandard"
                Case 2 : rptStr = "rptOrdre"
                Case 3 : rptStr = "rptArbeidskort"
                Case 4 : rptStr = "rptAvvikskort"
            End Select

            ' The loop stops at the first section already marked New, so sections after it are not
            ' checked in this call.
            If CBool(GetSetting(mod_Main.AppName, rptStr, "New", "False")) Then Exit For

            'Set New
            SaveSetting(mod_Main.AppName, rptStr, "New", "True")

            'Set PaperSize
            sPaperSize = GetSetting(mod_Main.AppName, rptStr, "PaperSize", "A4")
            ' Only "A4" (stored as 9) and "A5" (stored as 11) are rewritten; any other value,
            ' including one that is already a number, stays as it is.
            Select Case sPaperSize
                Case "A4" : SaveSetting(mod_Main.AppName, rptStr, "PaperSize", 9)
                Case "A5" : SaveSetting(mod_Main.AppName, rptStr, "PaperSize", 11)
            End Select

            'Set PaperBin
            sPaperBin = GetSetting(mod_Main.AppName, rptStr, "PaperBin", "Auto")
            Select Case sPaperBin
                ' The bin text becomes 7, 2 or 1, and other values are left untouched.
                Case "Auto" : SaveSetting(mod_Main.AppName, rptStr, "PaperBin", 7)
                Case "Nederst" : SaveSetting(mod_Main.AppName, rptStr, "PaperBin", 2)
                Case "Øverst" : SaveSetting(mod_Main.AppName, rptStr, "PaperBin", 1)
            End Select

            'Set Format
            sFormat = GetSetting(mod_Main.AppName, rptStr, "Format", "Stående")
            Select Case sFormat
                ' Stående becomes 1 and Liggende becomes 2, which matches how both SettPrinter
                ' methods read Format.
                Case "Stående" : SaveSetting(mod_Main.AppName, rptStr, "Format", 1)
                Case "Liggende" : SaveSetting(mod_Main.AppName, rptStr, "Format", 2)
            End Select

            'Set margins
            SaveSetting(mod_Main.AppName, rptStr, "TopMargin", 0)
            SaveSetting(mod_Main.AppName, rptStr, "LeftMargin", 0)

        Next I
    End Sub

End Class
