' Stand-in for Microsoft.VisualBasic.Compatibility.VB6 (the VB6 compatibility library, not to be had here):
' the members OblaRa calls: ListBoxItem, GetItemData/GetItemString, Format with VB6 named formats,
' twips/pixels conversion, FixedLengthString and the LoadRes* calls of dead code.
Imports System.Drawing
Imports System.Globalization
Imports System.Windows.Forms

Namespace Microsoft.VisualBasic.Compatibility.VB6

    Public Enum LoadResConstants
        ResBitmap = 0
        ResIcon = 1
        ResCursor = 2
    End Enum

    ''' <summary>A list or combo item carrying a VB6 ItemData; the control shows ItemString.</summary>
    Public Class ListBoxItem
        Public ItemString As String
        Public ItemData As Integer
        Public Sub New(ByVal ItemString As String, ByVal ItemData As Integer)
            Me.ItemString = ItemString
            Me.ItemData = ItemData
        End Sub
        Public Overrides Function ToString() As String
            Return ItemString
        End Function
    End Class

    ''' <summary>A string that always holds exactly its length: longer values are cut, shorter ones padded with spaces.</summary>
    Public Class FixedLengthString
        Private ReadOnly m_Len As Integer
        Private m_Value As String
        Public Sub New(ByVal MaxChars As Integer)
            m_Len = MaxChars
            m_Value = New String(ChrW(0), MaxChars)
        End Sub
        Public Property Value() As String
            Get
                Return m_Value
            End Get
            Set(ByVal v As String)
                If v Is Nothing Then v = ""
                m_Value = If(v.Length >= m_Len, v.Substring(0, m_Len), v.PadRight(m_Len))
            End Set
        End Property
        Public Overrides Function ToString() As String
            Return m_Value
        End Function
    End Class

    Public Module Support

        ''' <summary>The item at Index of a ComboBox/ListBox or of a control whose Items shadows theirs.</summary>
        Private Function ItemAt(ByVal ctl As Object, ByVal Index As Integer) As Object
            Dim t = ctl.GetType()
            Do
                Dim p = t.GetProperty("Items", Global.System.Reflection.BindingFlags.Public Or Global.System.Reflection.BindingFlags.Instance Or Global.System.Reflection.BindingFlags.DeclaredOnly)
                If p IsNot Nothing Then Dim items As Object = p.GetValue(ctl, Nothing) : Return items(Index)
                t = t.BaseType
            Loop
        End Function

        Private Function Prop(ByVal o As Object, ByVal name As String) As Object
            Dim p = If(o Is Nothing, Nothing, o.GetType().GetProperty(name, Type.EmptyTypes))
            Return If(p Is Nothing, Nothing, p.GetValue(o, Nothing))
        End Function

        ''' <summary>VB6 ItemData of item Index: from a ListBoxItem, or from the Value of an item that carries one.</summary>
        Public Function GetItemData(ByVal ctl As Object, ByVal Index As Integer) As Integer
            Dim it = ItemAt(ctl, Index)
            If TypeOf it Is ListBoxItem Then Return DirectCast(it, ListBoxItem).ItemData
            Dim v = Prop(it, "Value")
            If TypeOf v Is ListBoxItem Then Return DirectCast(v, ListBoxItem).ItemData
            If v Is Nothing OrElse IsDBNull(v) OrElse Not IsNumeric(v) Then Return 0
            Return CInt(v)
        End Function

        ''' <summary>VB6 List(Index): the text of item Index.</summary>
        Public Function GetItemString(ByVal ctl As Object, ByVal Index As Integer) As String
            Dim it = ItemAt(ctl, Index)
            If TypeOf it Is ListBoxItem OrElse TypeOf it Is String Then Return it.ToString()
            Dim t = Prop(it, "Text")
            Return If(t Is Nothing, If(it Is Nothing, "", it.ToString()), t.ToString())
        End Function

        ''' <summary>VB6 Format: the named formats in the current culture; other patterns go to Strings.Format.</summary>
        Public Function Format(ByVal Expression As Object, Optional ByVal Style As String = "", Optional ByVal DayOfWeek As FirstDayOfWeek = FirstDayOfWeek.Sunday, Optional ByVal WeekOfYear As FirstWeekOfYear = FirstWeekOfYear.Jan1) As String
            If Expression Is Nothing OrElse IsDBNull(Expression) Then Return ""
            Dim ci = CultureInfo.CurrentCulture
            Dim s = If(Style, "").Trim().ToLowerInvariant()
            Select Case s
                Case "general number", "currency", "fixed", "standard", "percent", "scientific", "yes/no", "true/false", "on/off"
                    If Not IsNumeric(Expression) Then Return Expression.ToString()
                    Dim d As Double = CDbl(Expression)
                    Dim n As IFormattable = d, pct As IFormattable = d * 100
                    Try ' Decimal where it fits, for VB6's exact rounding
                        n = CDec(Expression) : pct = CDec(Expression) * 100
                    Catch ex As OverflowException
                    End Try
                    Select Case s
                        Case "general number" : Return d.ToString(ci)
                        Case "currency" : Return n.ToString("C", ci)
                        Case "fixed" : Return n.ToString("F2", ci)
                        Case "standard" : Return n.ToString("N2", ci)
                        Case "percent" : Return pct.ToString("F2", ci) & "%"
                        Case "scientific" : Return d.ToString("0.00E+00", ci)
                        Case "yes/no" : Return If(d <> 0, "Yes", "No")
                        Case "true/false" : Return If(d <> 0, "True", "False")
                        Case Else : Return If(d <> 0, "On", "Off")
                    End Select
                Case "general date", "long date", "medium date", "short date", "long time", "medium time", "short time"
                    If Not IsDate(Expression) Then Return Expression.ToString()
                    Dim dt As Date = CDate(Expression)
                    Select Case s
                        Case "general date"
                            If dt.TimeOfDay = TimeSpan.Zero Then Return dt.ToString("d", ci)
                            If dt.Date = New Date(1899, 12, 30) OrElse dt.Date = Date.MinValue Then Return dt.ToString("T", ci)
                            Return dt.ToString("G", ci)
                        Case "long date" : Return dt.ToString("D", ci)
                        Case "medium date" : Return dt.ToString("dd-MMM-yy", ci)
                        Case "short date" : Return dt.ToString("d", ci)
                        Case "long time" : Return dt.ToString("T", ci)
                        Case "medium time" : Return dt.ToString("hh:mm tt", ci)
                        Case Else : Return dt.ToString("HH:mm", ci)
                    End Select
            End Select
            Return Strings.Format(Expression, Style)
        End Function

        ' Resource-table calls of VB6; only dead code calls them, and the program has no VB6 resource table.
        Public Function LoadResString(ByVal ID As Integer) As String
            Return ""
        End Function

        Public Function LoadResPicture(ByVal ID As Integer, ByVal restype As Integer) As Image
            Return Nothing
        End Function

        Private m_Dpi As SizeF

        ''' <summary>Screen resolution in dots per inch (96 when no screen can be asked).</summary>
        Private Function Dpi() As SizeF
            If m_Dpi.IsEmpty Then
                Try
                    Using g = Graphics.FromHwnd(IntPtr.Zero)
                        m_Dpi = New SizeF(g.DpiX, g.DpiY)
                    End Using
                Catch
                    m_Dpi = New SizeF(96, 96)
                End Try
            End If
            Return m_Dpi
        End Function

        Public Function TwipsToPixelsX(ByVal X As Double) As Double
            Return X * Dpi().Width / 1440
        End Function
        Public Function TwipsToPixelsY(ByVal Y As Double) As Double
            Return Y * Dpi().Height / 1440
        End Function
        Public Function PixelsToTwipsX(ByVal X As Double) As Double
            Return X * 1440 / Dpi().Width
        End Function
        Public Function PixelsToTwipsY(ByVal Y As Double) As Double
            Return Y * 1440 / Dpi().Height
        End Function
    End Module

End Namespace
