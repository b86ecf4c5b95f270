' Stand-in for Infragistics.Win.UltraWinTabbedMdi, .UltraWinSchedule (UltraCalendarCombo) and .UltraWinEditors
' (UltraDateTimeEditor) (NetAdvantage, not to be had here): plain MDI, and date pickers whose value may be empty.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Infragistics.Win
    ''' <summary>A DateTimePicker whose Value is an Object: Nothing when empty (Text = "", Nothing, DBNull or the Delete key).</summary>
    Public MustInherit Class NullableDatePicker : Inherits DateTimePicker : Implements ISupportInitialize
        Private mEmpty As Boolean, mSetting As Boolean

        Protected Sub New()
            Format = DateTimePickerFormat.Short
            CustomFormat = " "
        End Sub

        Public Shadows Property Value As Object
            Get
                Return If(mEmpty, Nothing, CObj(MyBase.Value))
            End Get
            Set(v As Object)
                mSetting = True
                Try
                    If v Is Nothing OrElse IsDBNull(v) OrElse (TypeOf v Is String AndAlso CStr(v).Trim() = "") Then
                        If Not mEmpty Then SetEmpty(True) : OnValueChanged(EventArgs.Empty)
                    Else
                        Dim d = CDate(v)
                        If d < MinDate Then d = MinDate
                        If d > MaxDate Then d = MaxDate
                        Dim wasEmpty = mEmpty
                        SetEmpty(False)
                        If MyBase.Value <> d Then
                            MyBase.Value = d
                        ElseIf wasEmpty Then
                            OnValueChanged(EventArgs.Empty)
                        End If
                    End If
                Finally
                    mSetting = False
                End Try
            End Set
        End Property

        Public Overrides Property Text As String
            Get
                Return If(mEmpty, "", MyBase.Text)
            End Get
            Set(v As String)
                If String.IsNullOrEmpty(v) Then
                    Value = Nothing
                ElseIf IsDate(v) Then
                    Value = CDate(v)
                End If
            End Set
        End Property

        Private Sub SetEmpty(empty As Boolean)
            mEmpty = empty
            Format = If(empty, DateTimePickerFormat.Custom, DateTimePickerFormat.Short)
        End Sub

        Protected Overrides Sub OnValueChanged(e As EventArgs)
            If mEmpty AndAlso Not mSetting Then SetEmpty(False) ' the user picked a date
            MyBase.OnValueChanged(e)
        End Sub
        Protected Overrides Sub OnCloseUp(e As EventArgs)
            If mEmpty Then SetEmpty(False) : OnValueChanged(EventArgs.Empty)
            MyBase.OnCloseUp(e)
        End Sub
        Protected Overrides Sub OnKeyDown(e As KeyEventArgs)
            If e.KeyCode = Keys.Delete OrElse e.KeyCode = Keys.Back Then Value = Nothing : e.Handled = True
            MyBase.OnKeyDown(e)
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinTabbedMdi
    Public Enum ViewStyle
        [Default] = 0
        Office2003 = 1
    End Enum

    Public Class TabSettings
        Public Property ActiveTabAppearance As Infragistics.Win.Appearance
        Public Property SelectedTabAppearance As Infragistics.Win.Appearance
    End Class

    ''' <summary>Plain MDI: the MDI parent (IsMdiContainer) shows its children as usual; the tab settings are kept only.</summary>
    Public Class UltraTabbedMdiManager : Inherits Component : Implements ISupportInitialize
        Public Sub New()
        End Sub
        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub
        Public Property MdiParent As Form
        Public Property ViewStyle As ViewStyle
        Public ReadOnly Property TabSettings As New TabSettings
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule.CalendarCombo
    Public Class DateButton
        Public Property Caption As String
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinSchedule
    Public Class UltraCalendarCombo : Inherits Infragistics.Win.NullableDatePicker
        ''' <summary>
        ''' DateButtons, NonAutoSizeHeight and WeekNumbersVisible are only stored here, and the
        ''' drop-down is the plain DateTimePicker calendar. Unlike UltraCalendarCombo, no date
        ''' buttons or week numbers ever appear.
        ''' </summary>
        Public ReadOnly Property DateButtons As New List(Of CalendarCombo.DateButton)
        Public Property NonAutoSizeHeight As Integer
        Public Property WeekNumbersVisible As Boolean
    End Class
End Namespace

Namespace Infragistics.Win.UltraWinEditors
    Public Class UltraDateTimeEditor : Inherits Infragistics.Win.NullableDatePicker
        ''' <summary>The date, or Nothing when empty; accepts a date or a date string.</summary>
        Public Property DateTime As Object
            Get
                Return Value
            End Get
            Set(v As Object)
                Value = v
            End Set
        End Property
    End Class
End Namespace
