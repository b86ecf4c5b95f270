' Stand-in for AxTechTeethctrl.Axctl_Tenner (the ActiveX tooth chart on frm_Nota, not to be had here; an AxHost
' cannot be created under Mono): the 32 teeth in FDI numbering (18..11 21..28 over 48..41 31..38) drawn as boxes.
' Left click cycles a tooth's Kode through the codes rpt_Nota prints; right click toggles Imp, Shift+right Klamme,
' Ctrl+right Feste. The marks are loaded from and written at once to table TJournal (SkjemaID, Tann, Kode, Imp,
' Klamme, Feste) of order ID through ConnectionString, via the ADODB stand-in. With ID 0 nothing is saved.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace AxTechTeethctrl

    Public Class Axctl_Tenner
        Inherits UserControl
        Implements ISupportInitialize

        ''' <summary>The Kode values in click order (0 = no mark), as rpt_Nota knows them.</summary>
        Private Shared ReadOnly Codes As Integer() = {0, 26500, 26400, 28200, 26300, 26100, 26000, 26200, 28000, 10300}
        Private Shared ReadOnly CodeColors As Color() = {Color.White, Color.LightSkyBlue, Color.Khaki, Color.LightGreen,
            Color.Plum, Color.LightSalmon, Color.LightGray, Color.PaleTurquoise, Color.Pink, Color.Wheat}
        ''' <summary>Teeth in screen order: upper row then lower row, patient's right on the left.</summary>
        Private Shared ReadOnly Teeth As Integer() = {18, 17, 16, 15, 14, 13, 12, 11, 21, 22, 23, 24, 25, 26, 27, 28,
                                                     48, 47, 46, 45, 44, 43, 42, 41, 31, 32, 33, 34, 35, 36, 37, 38}

        Private Class Mark
            Public Kode As Integer
            Public Imp, Klamme, Feste As Boolean
            Public ReadOnly Property IsEmpty As Boolean
                Get
                    Return Kode = 0 AndAlso Not (Imp OrElse Klamme OrElse Feste)
                End Get
            End Property
        End Class

        Private ReadOnly m_Marks As New Dictionary(Of Integer, Mark)

        ''' <summary>TSkjema.ID of the order shown; 0 for a new order (nothing is saved).</summary>
        Public Property ID As Integer
        Public Property HostType As Integer
        ''' <summary>ADO connection string of the lab database.</summary>
        Public Property ConnectionString As String = ""
        Public Property OcxState As AxHost.State

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            Font = New Font("Arial", 7.0F)
        End Sub

        ''' <summary>The mark of tooth Tann (an empty one when it has none).</summary>
        Private Function GetMark(ByVal Tann As Integer) As Mark
            Dim m As Mark = Nothing
            Return If(m_Marks.TryGetValue(Tann, m), m, New Mark())
        End Function

        ''' <summary>Reloads the marks of order ID from TJournal.</summary>
        Public Sub ReLoad()
            m_Marks.Clear()
            If ID <> 0 AndAlso ConnectionString <> "" Then
                Try
                    Dim cn = OpenConnection()
                    Try
                        Dim rs = Query(cn, "Select Tann, Kode, Imp, Klamme, Feste From TJournal Where SkjemaID=?")
                        Do While Not rs.EOF
                            Dim m = GetMark(CInt(Num(rs.Fields("Tann").Value)))
                            ' several rows of one tooth: the last Kode, any flag (as rpt_Nota prints them)
                            m.Kode = CInt(Num(rs.Fields("Kode").Value))
                            m.Imp = m.Imp Or Num(rs.Fields("Imp").Value) <> 0
                            m.Klamme = m.Klamme Or Num(rs.Fields("Klamme").Value) <> 0
                            m.Feste = m.Feste Or Num(rs.Fields("Feste").Value) <> 0
                            m_Marks(CInt(Num(rs.Fields("Tann").Value))) = m
                            rs.MoveNext()
                        Loop
                        rs.Close()
                    Finally
                        cn.Close()
                    End Try
                Catch ex As Exception
                    MessageBox.Show("Tannskjema: " & ex.Message, "Tannskjema", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
            Invalidate()
        End Sub

        Private Shared Function Num(ByVal v As Object) As Double
            If v Is Nothing OrElse IsDBNull(v) Then Return 0
            If TypeOf v Is Boolean Then Return If(CBool(v), 1, 0)
            Return CDbl(v)
        End Function

        Private Function OpenConnection() As ADODB.Connection
            Dim cn As New ADODB.Connection
            cn.ConnectionString = ConnectionString
            cn.Open()
            Return cn
        End Function

        ''' <summary>Opens sql on cn; its ? parameters are ID and then the given values.</summary>
        Private Function Query(ByVal cn As ADODB.Connection, ByVal sql As String, ParamArray values As Integer()) As ADODB.Recordset
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = cn
            cmd.CommandText = sql
            cmd.Parameters.Append(cmd.CreateParameter("SkjemaID", ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, ID))
            For i = 0 To values.Length - 1
                cmd.Parameters.Append(cmd.CreateParameter("P" & i, ADODB.DataTypeEnum.adInteger, ADODB.ParameterDirectionEnum.adParamInput, 4, values(i)))
            Next
            Dim rs As New ADODB.Recordset
            rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            Return rs
        End Function

        ''' <summary>Writes the mark of one tooth: its TJournal rows are replaced by one row, or none when it is empty.</summary>
        Private Sub Save(ByVal Tann As Integer)
            If ID = 0 OrElse ConnectionString = "" Then Return
            Dim m = GetMark(Tann)
            Try
                Dim cn = OpenConnection()
                Try
                    cn.BeginTrans()
                    ' a statement that returns no rows runs through Recordset.Open, as in ADO (the recordset stays closed)
                    Query(cn, "Delete From TJournal Where SkjemaID=? And Tann=?", Tann)
                    If Not m.IsEmpty Then
                        Dim rs = Query(cn, "Select * From TJournal Where SkjemaID=? And Tann=?", Tann)
                        rs.AddNew()
                        rs.Fields("SkjemaID").Value = ID
                        rs.Fields("Tann").Value = Tann
                        rs.Fields("Kode").Value = m.Kode
                        rs.Fields("Imp").Value = m.Imp
                        rs.Fields("Klamme").Value = m.Klamme
                        rs.Fields("Feste").Value = m.Feste
                        rs.Update()
                        rs.Close()
                    End If
                    cn.CommitTrans()
                Catch
                    cn.RollbackTrans()
                    Throw
                Finally
                    cn.Close()
                End Try
            Catch ex As Exception
                MessageBox.Show("Tannskjema: " & ex.Message, "Tannskjema", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End Try
        End Sub

        ''' <summary>Height of the strip that holds the tooth numbers.</summary>
        Private Const NumberHeight As Integer = 14

        ''' <summary>The box of the tooth at position i of Teeth.</summary>
        Private Function ToothRect(ByVal i As Integer) As Rectangle
            Const gap As Integer = 8
            Dim w = Math.Max(4, (ClientSize.Width - 8 - gap) \ 16)
            Dim h = Math.Max(4, (ClientSize.Height - 2 * NumberHeight - gap - 8) \ 2)
            Dim col = i Mod 16, row = i \ 16
            Dim x = 4 + col * w + If(col >= 8, gap, 0)
            Dim y = 4 + NumberHeight + row * (h + gap)
            Return New Rectangle(x + 1, y, w - 2, h)
        End Function

        Private Function ToothAt(ByVal p As Point) As Integer
            For i = 0 To Teeth.Length - 1
                If ToothRect(i).Contains(p) Then Return Teeth(i)
            Next
            Return 0
        End Function

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Dim t = ToothAt(e.Location)
            If t = 0 Then Return
            Dim m = GetMark(t)
            If e.Button = MouseButtons.Left Then
                m.Kode = Codes((Array.IndexOf(Codes, m.Kode) + 1) Mod Codes.Length)
            ElseIf e.Button = MouseButtons.Right Then
                If (ModifierKeys And Keys.Shift) <> 0 Then
                    m.Klamme = Not m.Klamme
                ElseIf (ModifierKeys And Keys.Control) <> 0 Then
                    m.Feste = Not m.Feste
                Else
                    m.Imp = Not m.Imp
                End If
            Else
                Return
            End If
            If m.IsEmpty Then m_Marks.Remove(t) Else m_Marks(t) = m
            Invalidate()
            Save(t)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim center As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
            Using bold As New Font(Font, FontStyle.Bold)
                For i = 0 To Teeth.Length - 1
                    Dim r = ToothRect(i), m = GetMark(Teeth(i))
                    Dim k = Array.IndexOf(Codes, m.Kode)
                    Using b As New SolidBrush(If(k >= 0, CodeColors(k), Color.Orange))
                        g.FillRectangle(b, r)
                    End Using
                    g.DrawRectangle(Pens.Gray, r)
                    ' the tooth number above the upper row and below the lower one
                    Dim nr = If(i < 16, New Rectangle(r.X, r.Y - NumberHeight, r.Width, NumberHeight), New Rectangle(r.X, r.Bottom, r.Width, NumberHeight))
                    g.DrawString(Teeth(i).ToString(), bold, Brushes.Black, nr, center)
                    If m.Kode <> 0 Then g.DrawString(m.Kode.ToString(), Font, Brushes.Black, New Rectangle(r.X, r.Y, r.Width, r.Height \ 2), center)
                    Dim flags = If(m.Imp, "I", "") & If(m.Klamme, "K", "") & If(m.Feste, "F", "")
                    If flags <> "" Then g.DrawString(flags, bold, Brushes.DarkRed, New Rectangle(r.X, r.Y + r.Height \ 2, r.Width, r.Height \ 2), center)
                Next
            End Using
            Dim mid = (ToothRect(7).Right + ToothRect(8).Left) \ 2
            g.DrawLine(Pens.DimGray, mid, 2, mid, ClientSize.Height - 2)
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
