' Stand-in for DataDynamics ActiveReports for .NET (not to be had here): report sections, their
' control collections and the report's page settings.
Namespace DataDynamics.ActiveReports
    Public Class ControlCollection
        Inherits System.Collections.ObjectModel.Collection(Of ARControl)
        Public Sub AddRange(controls As ARControl())
            For Each c In controls : Add(c) : Next
        End Sub
        Default Public Overloads ReadOnly Property Item(name As String) As ARControl
            Get
                Return Items.FirstOrDefault(Function(c) String.Equals(c.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public MustInherit Class Section
        Public Property Name As String
        Public Property Height As Single
        Public Property Visible As Boolean = True
        Public Property KeepTogether As Boolean
        Public Property CanGrow As Boolean = True
        Public Property CanShrink As Boolean
        Public Property BackColor As System.Drawing.Color
        Public ReadOnly Property Controls As New ControlCollection
        Public Event Format As EventHandler
        Public Event BeforePrint As EventHandler
        Public Event AfterPrint As EventHandler
        Friend Sub Raise(which As Integer)
            Select Case which
                Case 0 : RaiseEvent Format(Me, EventArgs.Empty)
                Case 1 : RaiseEvent BeforePrint(Me, EventArgs.Empty)
                Case Else : RaiseEvent AfterPrint(Me, EventArgs.Empty)
            End Select
        End Sub
    End Class

    Public Class Detail
        Inherits Section
        Public Property ColumnCount As Integer = 1
        Public Property ColumnSpacing As Single
    End Class
    Public Class PageHeader
        Inherits Section
    End Class
    Public Class PageFooter
        Inherits Section
    End Class
    Public Class ReportHeader
        Inherits Section
    End Class
    Public Class ReportFooter
        Inherits Section
    End Class
    ''' <summary>A new group starts whenever the value of DataField changes (no DataField: one group).</summary>
    Public Class GroupHeader
        Inherits Section
        Public Property DataField As String
        Public Property ColumnLayout As Boolean = True
    End Class
    Public Class GroupFooter
        Inherits Section
        Public Property ColumnLayout As Boolean = True
    End Class

    Public Class SectionCollection
        Inherits System.Collections.ObjectModel.Collection(Of Section)
        Default Public Overloads ReadOnly Property Item(name As String) As Section
            Get
                Return Items.FirstOrDefault(Function(s) String.Equals(s.Name, name, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    Public Class PageMargins
        Public Property Top As Single = 1
        Public Property Bottom As Single = 1
        Public Property Left As Single = 1
        Public Property Right As Single = 1
    End Class

    ''' <summary>Paper size and margins in inches.</summary>
    Public Class PageSettings
        Public ReadOnly Property Margins As New PageMargins
        Public Property PaperWidth As Single = 8.5
        Public Property PaperHeight As Single = 11
        Public Property Orientation As Document.PageOrientation
    End Class
End Namespace
