' Stand-in for Janus.Windows.GridEX.EditControls (Janus editors, not to be had here): text boxes with an edit
' button, a numeric box, an up-down and a combo bound to a table, on WinForms controls.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX.EditControls
    ''' <summary>
    ''' Text, masked and numeric boxes each own an EditButton docked at their right edge, hidden
    ''' until a ButtonStyle other than NoButton is set, and raise its click again as their own
    ''' ButtonClick. The combo draws each table row itself, taking back and fore colours from the
    ''' FormattingRow handlers of its DropDownList grid and keeping the system colours for the
    ''' selected item or where a colour is empty. VisualStyle, AutoScrollMargin, AutoScrollMinSize
    ''' and DesignTimeLayout are only stored, and BeginInit and EndInit do nothing.
    ''' </summary>
    Public Enum EditButtonStyle : NoButton : Button : CustomControl : Ellipsis : TextButton : End Enum

    ''' <summary>The button a text box shows at its right edge; its click is the box's ButtonClick.</summary>
    Friend Class EditButton
        Inherits Global.System.Windows.Forms.Button
        Private mStyle As EditButtonStyle
        Private mText As String = ""
        Public Sub New(owner As Control, click As EventHandler)
            Dock = DockStyle.Right : Width = 20 : Visible = False : Cursor = Cursors.Default
            TabStop = False : BackColor = SystemColors.Control : ForeColor = SystemColors.ControlText
            AddHandler Me.Click, click
            owner.Controls.Add(Me)
        End Sub
        Public Property Style As EditButtonStyle
            Get
                Return mStyle
            End Get
            Set(value As EditButtonStyle)
                mStyle = value : Show()
            End Set
        End Property
        Public Property Caption As String
            Get
                Return mText
            End Get
            Set(value As String)
                mText = value : Show()
            End Set
        End Property
        Private Shadows Sub Show()
            Visible = mStyle <> EditButtonStyle.NoButton
            mGlyph = If(mStyle = EditButtonStyle.Ellipsis, "...", If(mStyle = EditButtonStyle.TextButton, mText, If(mStyle = EditButtonStyle.Button, "▼", "")))
            If mStyle = EditButtonStyle.TextButton Then Width = Math.Max(20, TextRenderer.MeasureText(mText, Font).Width + 8)
            Invalidate()
        End Sub
        Private mGlyph As String = ""
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e) ' the glyph is drawn without padding: the box is only a line high
            TextRenderer.DrawText(e.Graphics, mGlyph, Font, ClientRectangle, If(Enabled, ForeColor, SystemColors.GrayText),
                                  TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter Or TextFormatFlags.NoPadding)
        End Sub
    End Class

    ''' <summary>A text box with an optional button (ButtonStyle) that raises ButtonClick.</summary>
    Public Class EditBox
        Inherits TextBox
        Implements ISupportInitialize
        Private ReadOnly mButton As EditButton
        Public Event ButtonClick As EventHandler
        Public Sub New()
            mButton = New EditButton(Me, Sub(s, e) RaiseEvent ButtonClick(Me, EventArgs.Empty))
        End Sub
        Public Property ButtonStyle As EditButtonStyle
            Get
                Return mButton.Style
            End Get
            Set(value As EditButtonStyle)
                mButton.Style = value
            End Set
        End Property
        Public Property ButtonText As String
            Get
                Return mButton.Caption
            End Get
            Set(value As String)
                mButton.Caption = value
            End Set
        End Property
        Public Property ButtonEnabled As Boolean
            Get
                Return mButton.Enabled
            End Get
            Set(value As Boolean)
                mButton.Enabled = value
            End Set
        End Property
        Public Property TextAlignment As TextAlignment
            Get
                Return If(TextAlign = HorizontalAlignment.Right, TextAlignment.Far, If(TextAlign = HorizontalAlignment.Center, TextAlignment.Center, TextAlignment.Near))
            End Get
            Set(value As TextAlignment)
                TextAlign = If(value = TextAlignment.Far, HorizontalAlignment.Right, If(value = TextAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End Set
        End Property
        Public Property VisualStyle As VisualStyle
        Public Property AutoScrollMargin As Size
        Public Property AutoScrollMinSize As Size
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A masked text box (Mask such as "00:00") with an optional button that raises ButtonClick.</summary>
    Public Class MaskedEditBox
        Inherits MaskedTextBox
        Implements ISupportInitialize
        Private ReadOnly mButton As EditButton
        Public Event ButtonClick As EventHandler
        Public Sub New()
            mButton = New EditButton(Me, Sub(s, e) RaiseEvent ButtonClick(Me, EventArgs.Empty))
        End Sub
        Public Property ButtonStyle As EditButtonStyle
            Get
                Return mButton.Style
            End Get
            Set(value As EditButtonStyle)
                mButton.Style = value
            End Set
        End Property
        Public Property TextAlignment As TextAlignment
            Get
                Return If(TextAlign = HorizontalAlignment.Right, TextAlignment.Far, If(TextAlign = HorizontalAlignment.Center, TextAlignment.Center, TextAlignment.Near))
            End Get
            Set(value As TextAlignment)
                TextAlign = If(value = TextAlignment.Far, HorizontalAlignment.Right, If(value = TextAlignment.Center, HorizontalAlignment.Center, HorizontalAlignment.Left))
            End Set
        End Property
        Public Property VisualStyle As VisualStyle
        Public Property AutoScrollMargin As Size
        Public Property AutoScrollMinSize As Size
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    ''' <summary>A text box for a number; Value is the Decimal its Text holds (0 when it holds none).</summary>
    Public Class NumericEditBox
        Inherits EditBox
        Public Property Value As Decimal
            Get
                Dim d As Decimal
                Return If(Decimal.TryParse(Text, d), d, 0D)
            End Get
            Set(value As Decimal)
                Text = value.ToString()
            End Set
        End Property
    End Class

    Public Class IntegerUpDown
        Inherits NumericUpDown
        Public Property VisualStyle As VisualStyle
    End Class

    ''' <summary>A drop-down list bound to a table (DataSource, DisplayMember, ValueMember). Value is the selected
    ''' row's ValueMember; ValueChanged follows the selection. Each combo keeps its own position in a shared table.</summary>
    Public Class MultiColumnCombo
        Inherits ComboBox
        Implements ISupportInitialize
        Public Event ValueChanged As EventHandler
        Public Sub New()
            BindingContext = New BindingContext()
            DropDownStyle = ComboBoxStyle.DropDownList
            DrawMode = DrawMode.OwnerDrawFixed
        End Sub
        ''' <summary>The list part; its FormattingRow colours the rows of the list.</summary>
        Public ReadOnly Property DropDownList As New GridEX
        Public Property DesignTimeLayout As GridEXLayout
        Public Property VisualStyle As VisualStyle
        Public Property ComboStyle As ComboStyle
            Get
                Return If(DropDownStyle = ComboBoxStyle.DropDownList, ComboStyle.DropDownList, ComboStyle.Combo)
            End Get
            Set(value As ComboStyle)
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property
        Public Property Value As Object
            Get
                Return SelectedValue
            End Get
            Set(value As Object)
                SelectedValue = value
            End Set
        End Property
        Protected Overrides Sub OnSelectedIndexChanged(e As EventArgs)
            MyBase.OnSelectedIndexChanged(e)
            RaiseEvent ValueChanged(Me, EventArgs.Empty)
        End Sub
        Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
            If e.Index < 0 Then Return
            Dim drv = TryCast(Items(e.Index), DataRowView)
            Dim s = If(drv Is Nothing, Nothing, DropDownList.StyleOf(drv.Row))
            Dim back = If(s Is Nothing OrElse s.BackColor.IsEmpty OrElse (e.State And DrawItemState.Selected) <> 0, e.BackColor, s.BackColor)
            Using b As New SolidBrush(back) : e.Graphics.FillRectangle(b, e.Bounds) : End Using
            TextRenderer.DrawText(e.Graphics, GetItemText(Items(e.Index)), e.Font, e.Bounds,
                If(s Is Nothing OrElse s.ForeColor.IsEmpty, e.ForeColor, s.ForeColor), TextFormatFlags.Left Or TextFormatFlags.VerticalCenter)
        End Sub
        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
