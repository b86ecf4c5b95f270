' Stand-in for Janus.Windows.EditControls and Janus.Windows.CalendarCombo (Janus controls, not to be had here):
' buttons, check boxes, group boxes, a combo of text/value items, a colour picker and a date combo on WinForms controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.EditControls
    ''' <summary>
    ''' Each control extends the matching WinForms control. UIButton turns its Icon into a
    ''' left-placed image, UIComboBox wraps its base item list so that every item carries a text and
    ''' a value, and UIGroupBox without a caption gives its children the whole client area.
    ''' CalendarCombo shows no date by switching to a Custom format of one space. Setting Value, or
    ''' any ValueChanged, brings back the Short format, and Value keeps returning the last date the
    ''' picker held throughout. VisualStyle, ToolTipText, ImageSize and the colour picker's button
    ''' texts are only stored.
    ''' </summary>
    Public Enum ComboStyle : Combo : DropDownList : End Enum
    Public Enum BackgroundStyle : [Default] : Panel : ControlContainer : ControlGroupBox : ControlLight : Combo : End Enum
    Public Enum FrameStyle : None : [Double] : End Enum
    Public Enum ImageHorizontalAlignment : Near : Center : Far : End Enum

    Public Class UIButton
        Inherits Button
        Private mIcon As Icon
        Public Property VisualStyle As UI.VisualStyle
        Public Property ToolTipText As String
        Public Property ImageSize As Size
        Public Property ImageHorizontalAlignment As ImageHorizontalAlignment
        ''' <summary>Shown as the button's image.</summary>
        Public Property Icon As Icon
            Get
                Return mIcon
            End Get
            Set(value As Icon)
                mIcon = value
                If value IsNot Nothing Then Image = value.ToBitmap() : ImageAlign = ContentAlignment.MiddleLeft : TextImageRelation = TextImageRelation.ImageBeforeText
            End Set
        End Property
    End Class

    Public Class UICheckBox
        Inherits CheckBox
        Public Property VisualStyle As UI.VisualStyle
    End Class

    Public Class UIRadioButton
        Inherits RadioButton
        Public Property VisualStyle As UI.VisualStyle
    End Class

    ''' <summary>A container. Without a caption its children use the whole box; FrameStyle None leaves out the frame.</summary>
    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize
        Public Property VisualStyle As UI.Dock.PanelVisualStyle
        Public Property BackgroundStyle As BackgroundStyle
        Public Property FrameStyle As FrameStyle = FrameStyle.Double
        Public Overrides ReadOnly Property DisplayRectangle As Rectangle
            Get
                Return If(Text = "", ClientRectangle, MyBase.DisplayRectangle)
            End Get
        End Property
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            If FrameStyle = FrameStyle.None Then Return
            If Text = "" Then ControlPaint.DrawBorder3D(e.Graphics, ClientRectangle, Border3DStyle.Etched) Else MyBase.OnPaint(e)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A combo whose items each carry a text and a value.</summary>
    Public Class UIComboBox
        Inherits ComboBox
        Public Sub New()
            Items = New UIComboBoxItemCollection(MyBase.Items)
        End Sub
        Public Shadows ReadOnly Property Items As UIComboBoxItemCollection
        Public Property VisualStyle As UI.VisualStyle
        Public Property ComboStyle As ComboStyle
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyle.DropDownList, ComboStyle.Combo)
            End Get
            Set(value As ComboStyle)
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
    End Class

    Public Class UIComboBoxItem
        Public Property Text As String
        Public Property Value As Object
        Public Sub New(text As String, value As Object)
            Me.Text = text : Me.Value = value
        End Sub
        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class UIComboBoxItemCollection
        Private ReadOnly mItems As ComboBox.ObjectCollection
        Friend Sub New(items As ComboBox.ObjectCollection)
            mItems = items
        End Sub
        Default Public ReadOnly Property Item(index As Integer) As UIComboBoxItem
            Get
                Return DirectCast(mItems(index), UIComboBoxItem)
            End Get
        End Property
        Public ReadOnly Property Count As Integer
            Get
                Return mItems.Count
            End Get
        End Property
        ''' <summary>Adds an item; without a value its value is its text.</summary>
        Public Function Add(text As String) As Integer
            Return mItems.Add(New UIComboBoxItem(text, text))
        End Function
        Public Function Add(text As String, value As Object) As Integer
            Return mItems.Add(New UIComboBoxItem(text, value))
        End Function
        Public Sub Clear()
            mItems.Clear()
        End Sub
    End Class

    ''' <summary>A button showing the selected colour; a click opens the colour dialog.</summary>
    Public Class UIColorPicker
        Inherits Button
        Private mColor As Color = Color.Empty
        Public Property AutomaticButtonText As String
        Public Property MoreColorsButtonText As String
        Public Property SelectedColor As Color
            Get
                Return mColor
            End Get
            Set(value As Color)
                mColor = value : Invalidate()
            End Set
        End Property
        Protected Overrides Sub OnClick(e As EventArgs)
            Using d As New ColorDialog With {.Color = mColor, .FullOpen = True}
                If d.ShowDialog(FindForm()) = DialogResult.OK Then SelectedColor = d.Color
            End Using
            MyBase.OnClick(e)
        End Sub
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim r As New Rectangle(4, 4, Math.Max(1, Height - 8), Math.Max(1, Height - 8))
            Using b As New SolidBrush(If(mColor.IsEmpty, Color.Transparent, mColor)) : e.Graphics.FillRectangle(b, r) : End Using
            e.Graphics.DrawRectangle(Pens.Black, r)
        End Sub
    End Class
End Namespace

Namespace Janus.Windows.CalendarCombo
    Public Enum VisualStyle : Standard : Office2003 : Office2007 : End Enum

    ''' <summary>The calendar a CalendarCombo drops down (designer settings only).</summary>
    Public Class DropDownCalendar
        Public Property FirstMonth As Date
        Public Property VisualStyle As VisualStyle
        Public Property Name As String
        Public Property Location As Point
        Public Property Size As Size
        Public Property TabIndex As Integer
    End Class

    ''' <summary>A date picker. Setting Text to "" shows it empty until the next Value.</summary>
    Public Class CalendarCombo
        Inherits DateTimePicker
        Public Sub New()
            Format = DateTimePickerFormat.Short
            MyBase.Value = Date.Today ' a date, as the calendar gives it (DateTimePicker starts at Now)
        End Sub
        Public ReadOnly Property DropDownCalendar As New DropDownCalendar
        Public Property VisualStyle As VisualStyle
        Public Property Nullable As Boolean
        Public Property TodayButtonText As String
        Public Shadows Property Value As Date
            Get
                Return MyBase.Value
            End Get
            Set(value As Date)
                Format = DateTimePickerFormat.Short
                MyBase.Value = value
            End Set
        End Property
        Public Overrides Property Text As String
            Get
                Return If(Format = DateTimePickerFormat.Custom, "", MyBase.Text)
            End Get
            Set(value As String)
                If String.IsNullOrEmpty(value) Then
                    CustomFormat = " " : Format = DateTimePickerFormat.Custom
                Else
                    Me.Value = CDate(value)
                End If
            End Set
        End Property
        Protected Overrides Sub OnValueChanged(e As EventArgs)
            Format = DateTimePickerFormat.Short
            MyBase.OnValueChanged(e)
        End Sub
    End Class
End Namespace
