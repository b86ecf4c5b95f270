' Stand-in for Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6 (Printer/Printers, not to be had here):
' the program only lists this machine's printers (System.Drawing.Printing.PrinterSettings.InstalledPrinters),
' reading DeviceName and IsDefaultPrinter.
Imports System.Drawing.Printing

Namespace Microsoft.VisualBasic.PowerPacks.Printing.Compatibility.VB6

    Public Class Printer
        Private ReadOnly m_Name As String
        Friend Sub New(ByVal name As String)
            m_Name = name
        End Sub
        Public ReadOnly Property DeviceName() As String
            Get
                Return m_Name
            End Get
        End Property
        Public ReadOnly Property IsDefaultPrinter() As Boolean
            Get
                Return String.Equals(New PrinterSettings().PrinterName, m_Name, StringComparison.OrdinalIgnoreCase)
            End Get
        End Property
    End Class

    ''' <summary>The installed printers, in the order PrinterSettings.InstalledPrinters gives them.</summary>
    Public Class PrinterCollection
        Implements IEnumerable
        Private ReadOnly m_List As New List(Of Printer)
        Friend Sub New()
            For Each n As String In PrinterSettings.InstalledPrinters
                m_List.Add(New Printer(n))
            Next
        End Sub
        Default Public ReadOnly Property Item(ByVal Index As Integer) As Printer
            Get
                Return m_List(Index)
            End Get
        End Property
        Public ReadOnly Property Count() As Integer
            Get
                Return m_List.Count
            End Get
        End Property
        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_List.GetEnumerator()
        End Function
    End Class

    Public Module GlobalModule
        ''' <summary>The printers installed now (read afresh on each use).</summary>
        Public ReadOnly Property Printers() As PrinterCollection
            Get
                Return New PrinterCollection()
            End Get
        End Property
    End Module

End Namespace
