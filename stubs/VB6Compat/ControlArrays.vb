' Stand-in for the control arrays of Microsoft.VisualBasic.Compatibility.VB6 (not to be had here):
' LabelArray, TextBoxArray, CheckBoxArray, GroupBoxArray as the designers use them
' (constructor(IContainer), SetIndex, GetIndex, indexer, Count, For Each, ISupportInitialize).
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public MustInherit Class BaseControlArray(Of T As Control)
        Inherits Component
        Implements ISupportInitialize, IEnumerable

        Private ReadOnly m_Items As New SortedDictionary(Of Short, T)

        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Public Sub SetIndex(ByVal o As T, ByVal Index As Short)
            For Each k In m_Items.Where(Function(p) p.Value Is o).Select(Function(p) p.Key).ToList()
                m_Items.Remove(k)
            Next
            m_Items(Index) = o
        End Sub

        Public Function GetIndex(ByVal o As T) As Short
            For Each p In m_Items
                If p.Value Is o Then Return p.Key
            Next
            Throw New ArgumentException("The control is not in the array.")
        End Function

        Default Public ReadOnly Property Item(ByVal Index As Short) As T
            Get
                Return m_Items(Index)
            End Get
        End Property

        Public ReadOnly Property Count() As Short
            Get
                Return CShort(m_Items.Count)
            End Get
        End Property

        Public Function GetEnumerator() As IEnumerator Implements IEnumerable.GetEnumerator
            Return m_Items.Values.GetEnumerator()
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class LabelArray
        Inherits BaseControlArray(Of Label)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class TextBoxArray
        Inherits BaseControlArray(Of TextBox)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class CheckBoxArray
        Inherits BaseControlArray(Of CheckBox)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

    Public Class GroupBoxArray
        Inherits BaseControlArray(Of GroupBox)
        Public Sub New()
        End Sub
        Public Sub New(ByVal Container As IContainer)
            MyBase.New(Container)
        End Sub
    End Class

End Namespace
