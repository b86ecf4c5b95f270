' Stand-in for LabAutoReader.clsUOAutoReader (the bank OCR giro payment-file reader, not to be had here):
' a plain stand-in. AutoRead lets the user pick the payment file and reports that nothing was imported;
' OpenReports says there are no read-ins to show. Nothing is written to the database.
Imports System.Windows.Forms

Namespace LabAutoReader

    Public Class clsUOAutoReader

        ''' <summary>Asks for the bank's OCR file; the import itself is not part of this stand-in.</summary>
        Public Sub AutoRead(ByVal a As Object, ByVal b As Object, ByVal dateFormat As String, ByVal con As Object)
            Using dlg As New OpenFileDialog()
                dlg.Title = "Les inn OCR-fil"
                dlg.Filter = "OCR-filer (*.txt;*.ocr;*.dat)|*.txt;*.ocr;*.dat|Alle filer (*.*)|*.*"
                If dlg.ShowDialog() <> DialogResult.OK Then Return
                MessageBox.Show("Ingen innbetalinger ble lest inn fra " & dlg.FileName & "." & vbCrLf &
                                "OCR-innlesing er ikke tilgjengelig i denne utgaven.", "OCR", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End Using
        End Sub

        ''' <summary>Shows the read-ins; this stand-in keeps none.</summary>
        Public Sub OpenReports(ByVal a As Object, ByVal b As Object, ByVal dateFormat As String, ByVal con As Object)
            MessageBox.Show("Det finnes ingen OCR-innlesinger.", "OCR", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class

End Namespace
