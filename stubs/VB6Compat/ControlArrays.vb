' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6 (not to be had here):
' LabelArray, TextBoxArray, CheckBoxArray, GroupBoxArray as the designers use them
' (constructor(IContainer), SetIndex, indexer, ISupportInitialize).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize

        Private ReadOnly m_Items As New Dictionary(Of Short, T)

        Public Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            m_Items(Index) = o
        End Sub

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return m_Items(Index)
            End Get
        End Property

        ''' <summary>
        ''' Both methods are empty here. In the library, EndInit hooks up the controls' events so
        ''' that the array raises them, and this stub has no events.
        ''' </summary>
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
