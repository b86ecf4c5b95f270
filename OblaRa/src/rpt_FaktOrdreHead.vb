''' <summary>
''' Builds a fixed-size header block with the company logo at top left, the company's name, address,
''' phone/fax and org number in a column beside it, and the customer address block beneath.
''' ReportStart does all the filling: it loads the logo into imgLogo, reads the Company row for
''' Firm.ID and the Kontakt row for KID, and closes up empty lines in both blocks. DiskFile is the
''' only state shared between the two event handlers. ReportStart sets it, and ReportEnd deletes the
''' file it names. The page is A4 in inches (8.27 by 11.69) with zero margins, and the page header
''' and footer have zero height.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class rpt_FaktOrdreHead
    Inherits DataDynamics.ActiveReports.ActiveReport

    'Required by the Active Reports Designer
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    ''' <summary>
    ''' Detail1 holds every control and has a fixed height of 2.364583 with CanGrow False. The
    ''' lowest box, txtKunde5, ends at 2.125984 + 0.1875 = 2.313484, which is inside that height.
    ''' </summary>
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    'Required by the Active Reports Designer
    Private WithEvents C1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents C2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents C3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents C4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents C5 As DataDynamics.ActiveReports.TextBox
    ''' <summary>
    ''' The logo is stretched into a 2.0625 by 1.1875 box at the origin. The company column starts
    ''' at Left 2.125984, about 0.063 to its right.
    ''' </summary>
    Private WithEvents imgLogo As DataDynamics.ActiveReports.Picture
    ''' <summary>
    ''' The five customer lines sit at Left 0, from Top 1.377953 down to 2.125984. This places them
    ''' below the logo, which ends at 1.1875.
    ''' </summary>
    Private WithEvents txtKunde1 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKunde2 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKunde3 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKunde4 As DataDynamics.ActiveReports.TextBox
    Private WithEvents txtKunde5 As DataDynamics.ActiveReports.TextBox
    Private WithEvents C6 As DataDynamics.ActiveReports.TextBox

    Public ID As Long
    ''' <summary>
    ''' Because this is a Long, the Kontakt query in ReportStart receives only digits when it is
    ''' concatenated in.
    ''' </summary>
    Public KID As Long
    ''' <summary>
    ''' ReportStart sets this from Firm.GetLogoFromDatabase, and ReportEnd passes it to Kill. It
    ''' stays Nothing if ReportStart never ran.
    ''' </summary>
    Private DiskFile As String

    ''' <summary>
    ''' InitializeComponent sets the default layout. ReportStart may later hide the logo and move
    ''' the company column.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_FaktOrdreHead))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader()
        Me.Detail1 = New DataDynamics.ActiveReports.Detail()
        Me.C1 = New DataDynamics.ActiveReports.TextBox()
        Me.C2 = New DataDynamics.ActiveReports.TextBox()
        Me.C3 = New DataDynamics.ActiveReports.TextBox()
        Me.C4 = New DataDynamics.ActiveReports.TextBox()
        Me.C5 = New DataDynamics.ActiveReports.TextBox()
        Me.imgLogo = New DataDynamics.ActiveReports.Picture()
        Me.txtKunde1 = New DataDynamics.ActiveReports.TextBox()
        Me.txtKunde2 = New DataDynamics.ActiveReports.TextBox()
        Me.txtKunde3 = New DataDynamics.ActiveReports.TextBox()
        Me.txtKunde4 = New DataDynamics.ActiveReports.TextBox()
        Me.txtKunde5 = New DataDynamics.ActiveReports.TextBox()
        Me.C6 = New DataDynamics.ActiveReports.TextBox()
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter()
        CType(Me.C1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.txtKunde5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.C6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Detail1
        '
        Me.Detail1.CanGrow = False
        Me.Detail1.ColumnSpacing = 0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.C1, Me.C2, Me.C3, Me.C4, Me.C5, Me.imgLogo, Me.txtKunde1, Me.txtKunde2, Me.txtKunde3, Me.txtKunde4, Me.txtKunde5, Me.C6})
        Me.Detail1.Height = 2.364583!
        Me.Detail1.Name = "Detail1"
        '
        'C1
        '
        Me.C1.Border.BottomColor = System.Drawing.Color.Black
        Me.C1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.LeftColor = System.Drawing.Color.Black
        Me.C1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.RightColor = System.Drawing.Color.Black
        Me.C1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Border.TopColor = System.Drawing.Color.Black
        Me.C1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C1.Height = 0.1968504!
        Me.C1.Left = 2.125984!
        Me.C1.Name = "C1"
        Me.C1.Style = "ddo-char-set: 1; font-weight: bold; "
        Me.C1.Text = Nothing
        Me.C1.Top = 0!
        Me.C1.Width = 2.75!
        '
        'C2
        '
        Me.C2.Border.BottomColor = System.Drawing.Color.Black
        Me.C2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.LeftColor = System.Drawing.Color.Black
        Me.C2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.RightColor = System.Drawing.Color.Black
        Me.C2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Border.TopColor = System.Drawing.Color.Black
        Me.C2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C2.Height = 0.1968504!
        Me.C2.Left = 2.125984!
        Me.C2.Name = "C2"
        Me.C2.Style = "ddo-char-set: 0; "
        Me.C2.Text = Nothing
        Me.C2.Top = 0.1968504!
        Me.C2.Width = 2.75!
        '
        'C3
        '
        Me.C3.Border.BottomColor = System.Drawing.Color.Black
        Me.C3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.LeftColor = System.Drawing.Color.Black
        Me.C3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.RightColor = System.Drawing.Color.Black
        Me.C3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Border.TopColor = System.Drawing.Color.Black
        Me.C3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C3.Height = 0.1968504!
        Me.C3.Left = 2.125984!
        Me.C3.Name = "C3"
        Me.C3.Style = "ddo-char-set: 0; "
        Me.C3.Text = Nothing
        Me.C3.Top = 0.3937008!
        Me.C3.Width = 2.75!
        '
        'C4
        '
        Me.C4.Border.BottomColor = System.Drawing.Color.Black
        Me.C4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.LeftColor = System.Drawing.Color.Black
        Me.C4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.RightColor = System.Drawing.Color.Black
        Me.C4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Border.TopColor = System.Drawing.Color.Black
        Me.C4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C4.Height = 0.1968504!
        Me.C4.Left = 2.125984!
        Me.C4.Name = "C4"
        Me.C4.Style = "ddo-char-set: 0; "
        Me.C4.Text = Nothing
        Me.C4.Top = 0.5905512!
        Me.C4.Width = 2.75!
        '
        'C5
        '
        Me.C5.Border.BottomColor = System.Drawing.Color.Black
        Me.C5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.LeftColor = System.Drawing.Color.Black
        Me.C5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.RightColor = System.Drawing.Color.Black
        Me.C5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Border.TopColor = System.Drawing.Color.Black
        Me.C5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C5.Height = 0.1968504!
        Me.C5.Left = 2.125984!
        Me.C5.Name = "C5"
        Me.C5.Style = "ddo-char-set: 0; "
        Me.C5.Text = Nothing
        Me.C5.Top = 0.7874016!
        Me.C5.Width = 2.75!
        '
        'imgLogo
        '
        Me.imgLogo.Border.BottomColor = System.Drawing.Color.Black
        Me.imgLogo.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.LeftColor = System.Drawing.Color.Black
        Me.imgLogo.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.RightColor = System.Drawing.Color.Black
        Me.imgLogo.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Border.TopColor = System.Drawing.Color.Black
        Me.imgLogo.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.imgLogo.Height = 1.1875!
        Me.imgLogo.Image = Nothing
        Me.imgLogo.ImageData = Nothing
        Me.imgLogo.Left = 0!
        Me.imgLogo.LineColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.imgLogo.LineWeight = 0!
        Me.imgLogo.Name = "imgLogo"
        Me.imgLogo.PictureAlignment = DataDynamics.ActiveReports.PictureAlignment.TopLeft
        Me.imgLogo.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.imgLogo.Top = 0.0!
        Me.imgLogo.Width = 2.0625!
        '
        'txtKunde1
        '
        Me.txtKunde1.Border.BottomColor = System.Drawing.Color.Black
        Me.txtKunde1.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.LeftColor = System.Drawing.Color.Black
        Me.txtKunde1.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.RightColor = System.Drawing.Color.Black
        Me.txtKunde1.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Border.TopColor = System.Drawing.Color.Black
        Me.txtKunde1.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde1.Height = 0.1875!
        Me.txtKunde1.Left = 0!
        Me.txtKunde1.Name = "txtKunde1"
        Me.txtKunde1.Style = "font-weight: bold; "
        Me.txtKunde1.Text = Nothing
        Me.txtKunde1.Top = 1.377953!
        Me.txtKunde1.Width = 2.9375!
        '
        'txtKunde2
        '
        Me.txtKunde2.Border.BottomColor = System.Drawing.Color.Black
        Me.txtKunde2.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.LeftColor = System.Drawing.Color.Black
        Me.txtKunde2.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.RightColor = System.Drawing.Color.Black
        Me.txtKunde2.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Border.TopColor = System.Drawing.Color.Black
        Me.txtKunde2.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde2.Height = 0.1875!
        Me.txtKunde2.Left = 0!
        Me.txtKunde2.Name = "txtKunde2"
        Me.txtKunde2.Style = ""
        Me.txtKunde2.Text = Nothing
        Me.txtKunde2.Top = 1.574803!
        Me.txtKunde2.Width = 2.9375!
        '
        'txtKunde3
        '
        Me.txtKunde3.Border.BottomColor = System.Drawing.Color.Black
        Me.txtKunde3.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.LeftColor = System.Drawing.Color.Black
        Me.txtKunde3.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.RightColor = System.Drawing.Color.Black
        Me.txtKunde3.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Border.TopColor = System.Drawing.Color.Black
        Me.txtKunde3.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde3.Height = 0.1875!
        Me.txtKunde3.Left = 0!
        Me.txtKunde3.Name = "txtKunde3"
        Me.txtKunde3.Style = ""
        Me.txtKunde3.Text = Nothing
        Me.txtKunde3.Top = 1.732284!
        Me.txtKunde3.Width = 2.9375!
        '
        'txtKunde4
        '
        Me.txtKunde4.Border.BottomColor = System.Drawing.Color.Black
        Me.txtKunde4.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.LeftColor = System.Drawing.Color.Black
        Me.txtKunde4.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.RightColor = System.Drawing.Color.Black
        Me.txtKunde4.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Border.TopColor = System.Drawing.Color.Black
        Me.txtKunde4.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde4.Height = 0.1875!
        Me.txtKunde4.Left = 0!
        Me.txtKunde4.Name = "txtKunde4"
        Me.txtKunde4.Style = ""
        Me.txtKunde4.Text = Nothing
        Me.txtKunde4.Top = 1.929134!
        Me.txtKunde4.Width = 2.9375!
        '
        'txtKunde5
        '
        Me.txtKunde5.Border.BottomColor = System.Drawing.Color.Black
        Me.txtKunde5.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde5.Border.LeftColor = System.Drawing.Color.Black
        Me.txtKunde5.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde5.Border.RightColor = System.Drawing.Color.Black
        Me.txtKunde5.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde5.Border.TopColor = System.Drawing.Color.Black
        Me.txtKunde5.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.txtKunde5.Height = 0.1875!
        Me.txtKunde5.Left = 0!
        Me.txtKunde5.Name = "txtKunde5"
        Me.txtKunde5.Style = ""
        Me.txtKunde5.Text = Nothing
        Me.txtKunde5.Top = 2.125984!
        Me.txtKunde5.Width = 2.9375!
        '
        'C6
        '
        Me.C6.Border.BottomColor = System.Drawing.Color.Black
        Me.C6.Border.BottomStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.LeftColor = System.Drawing.Color.Black
        Me.C6.Border.LeftStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.RightColor = System.Drawing.Color.Black
        Me.C6.Border.RightStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Border.TopColor = System.Drawing.Color.Black
        Me.C6.Border.TopStyle = DataDynamics.ActiveReports.BorderLineStyle.None
        Me.C6.Height = 0.1968504!
        Me.C6.Left = 2.125984!
        Me.C6.Name = "C6"
        Me.C6.Style = "ddo-char-set: 0; "
        Me.C6.Text = Nothing
        Me.C6.Top = 0.984252!
        Me.C6.Width = 2.75!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.0!
        Me.PageFooter1.Name = "PageFooter1"
        '
        'rpt_FaktOrdreHead
        '
        Me.MasterReport = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.69!
        Me.PageSettings.PaperWidth = 8.27!
        Me.PrintWidth = 4.90625!
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; " & _
                    "font-size: 10pt; color: Black; ", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
        CType(Me.C1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.txtKunde5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.C6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

    ''' <summary>
    ''' Runs after rendering and removes the file that ReportStart loaded the logo from.
    ''' </summary>
    Private Sub rpt_FaktOrdreHead_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd

        Try 'Slett bildefil fra disk
            ' The logo is copied when loaded, so the file is not held open here.
            ' The Try also covers an empty DiskFile when no logo was found.
            Kill(DiskFile)
        Catch ex As Exception
            'Do Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs once before the detail prints. The order is logo first, then the Company row, then the
    ''' Kontakt row, which is read only inside the Company branch.
    ''' </summary>
    Private Sub rpt_FaktOrdreHead_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim InfoTekst As String = ""

        'Denne brukes til å vise firma logoen automatisk hvis den finnes
        DiskFile = Firm.GetLogoFromDatabase

        Try
            ' With no logo, the text column moves to the logo's left edge (0) instead of leaving a
            ' 2.1 inch gap.
            If Len(DiskFile) > 0 Then
                ' Bitmap.FromFile keeps the file open while bmp lives. Making the copy inside
                ' Using lets the file be released here, so Kill in ReportEnd can delete it later.
                Using bmp As System.Drawing.Image = System.Drawing.Bitmap.FromFile(DiskFile)
                    Me.imgLogo.Image = New System.Drawing.Bitmap(bmp)
                End Using
            Else
                imgLogo.Visible = False
                ' Only Left changes. Each box keeps its 2.75 width, so the column then spans 0 to
                ' 2.75.
                C1.Left = imgLogo.Left
                C2.Left = imgLogo.Left
                C3.Left = imgLogo.Left
                C4.Left = imgLogo.Left
                C5.Left = imgLogo.Left
                C6.Left = imgLogo.Left
            End If
        Catch ex As Exception
            ' A bad logo file is reported but does not stop the report, which continues without
            ' the image.
            MessageBox.Show(ex.ToString, "Feil på logofil!", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        Dim Rs As New ADODB.Recordset
        ' Only Telefon1, Telefax and OrgNr are read from this row. The name and address lines
        ' below come from the Firm object instead.
        Rs.Open("Select * From Company Where ID=" & Firm.ID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockPessimistic)

        ' Every text, including the customer block, is filled only when the company row exists.
        ' Otherwise the header prints blank apart from the logo.
        If Not Rs.EOF Then
            C1.Text = BStr(Firm.Navn)
            C2.Text = BStr(Firm.Adr1)
            C3.Text = BStr(Firm.Adr2)
            ' The " " separator means C4 is never empty, even with no postcode. So the close-up
            ' below never moves C5 into C4, and it always pulls C4 up into C3 when C3 is empty.
            C4.Text = BStr(Firm.Post) & " " & FinnPostSted(Firm.Post)
            InfoTekst = ""
            If Not IsDBNull(Rs.Fields("Telefon1").Value) Then
                If Len(Rs.Fields("Telefon1").Value) > 0 Then
                    ' The separator is added only when something precedes it. Telefon1 "123" with
                    ' Telefax "456" gives "Tlf: 123 Fax: 456", and fax alone gives "Fax: 456".
                    If Len(InfoTekst) = 0 Then
                        InfoTekst += "Tlf: " & Rs.Fields("Telefon1").Value
                    Else
                        InfoTekst += " Tlf: " & Rs.Fields("Telefon1").Value
                    End If
                End If
            End If
            If Not IsDBNull(Rs.Fields("Telefax").Value) Then
                If Len(Rs.Fields("Telefax").Value) > 0 Then
                    If Len(InfoTekst) = 0 Then
                        InfoTekst += "Fax: " & Rs.Fields("Telefax").Value
                    Else
                        InfoTekst += " Fax: " & Rs.Fields("Telefax").Value
                    End If
                End If
            End If
            ' C5 stays an empty string when both Telefon1 and Telefax are null or empty, which
            ' lets the close-up move C6 up into it.
            C5.Text = InfoTekst
            ' Cleared so the org number gets its own line in C6 instead of being appended to phone
            ' and fax.
            InfoTekst = ""
            If Not IsDBNull(Rs.Fields("OrgNr").Value) Then
                If Len(Rs.Fields("OrgNr").Value) > 0 Then
                    If Len(InfoTekst) = 0 Then
                        InfoTekst += "Org.nr.: " & Rs.Fields("OrgNr").Value
                    Else
                        InfoTekst += " Org.nr.: " & Rs.Fields("OrgNr").Value
                    End If
                End If
            End If
            C6.Text = InfoTekst
            ' Each check moves a line up by one slot only, in a single top-down pass. With C1 and
            ' C2 empty and C3 = "A", C3 moves to C2 and C1 stays blank.
            If Len(C1.Text) = 0 And Len(C2.Text) > 0 Then
                C1.Text = C2.Text
                C2.Text = ""
            End If
            If Len(C2.Text) = 0 And Len(C3.Text) > 0 Then
                C2.Text = C3.Text
                C3.Text = ""
            End If
            If Len(C3.Text) = 0 And Len(C4.Text) > 0 Then
                C3.Text = C4.Text
                C4.Text = ""
            End If
            If Len(C4.Text) = 0 And Len(C5.Text) > 0 Then
                C4.Text = C5.Text
                C5.Text = ""
            End If
            If Len(C5.Text) = 0 And Len(C6.Text) > 0 Then
                C5.Text = C6.Text
                C6.Text = ""
            End If
            Rs.Close()
            ' The Company recordset is closed first and the variable is reused for the Kontakt
            ' query, which opens with optimistic locking.
            Rs = New ADODB.Recordset
            ' KID picks the contact row and must be set before the report runs.
            Rs.Open("Select * From Kontakt Where ID=" & KID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            If Not Rs.EOF Then
                If Not IsDBNull(Rs.Fields("Firma").Value) Then
                    ' Each field is copied as stored. A null field becomes "", so the close-up
                    ' below treats it as an empty line.
                    txtKunde1.Text = Rs.Fields("Firma").Value
                Else
                    txtKunde1.Text = ""
                End If
                If Not IsDBNull(Rs.Fields("Kontakt").Value) Then
                    txtKunde2.Text = Rs.Fields("Kontakt").Value
                Else
                    txtKunde2.Text = ""
                End If
                If Not IsDBNull(Rs.Fields("Adr1").Value) Then
                    txtKunde3.Text = Rs.Fields("Adr1").Value
                Else
                    txtKunde3.Text = ""
                End If
                If Not IsDBNull(Rs.Fields("Adr2").Value) Then
                    txtKunde4.Text = Rs.Fields("Adr2").Value
                Else
                    txtKunde4.Text = ""
                End If
                If Not IsDBNull(Rs.Fields("Post").Value) Then
                    ' The postcode is looked up with FinnPostSted. Like C4, a non-null Post always
                    ' yields at least " ", so this line never counts as empty.
                    txtKunde5.Text = Rs.Fields("Post").Value & " " & FinnPostSted(Rs.Fields("Post").Value)
                Else
                    txtKunde5.Text = ""
                End If
                ' Same single-pass close-up for the customer block. Empty Firma and Kontakt with
                ' Adr1 = "X" ends with txtKunde2 = "X" and txtKunde1 still empty.
                If Len(txtKunde1.Text) = 0 And Len(txtKunde2.Text) > 0 Then
                    txtKunde1.Text = txtKunde2.Text
                    txtKunde2.Text = ""
                End If
                If Len(txtKunde2.Text) = 0 And Len(txtKunde3.Text) > 0 Then
                    txtKunde2.Text = txtKunde3.Text
                    txtKunde3.Text = ""
                End If
                If Len(txtKunde3.Text) = 0 And Len(txtKunde4.Text) > 0 Then
                    txtKunde3.Text = txtKunde4.Text
                    txtKunde4.Text = ""
                End If
                If Len(txtKunde4.Text) = 0 And Len(txtKunde5.Text) > 0 Then
                    txtKunde4.Text = txtKunde5.Text
                    txtKunde5.Text = ""
                End If
            Else
                ' No contact row means all customer lines are cleared.
                txtKunde1.Text = ""
                ' With no Kontakt row, all five boxes end up empty and no close-up is needed.
                txtKunde2.Text = ""
                txtKunde3.Text = ""
                txtKunde4.Text = ""
                txtKunde5.Text = ""

            End If
        End If
        ' Closes whichever recordset Rs holds at this point. That is the Kontakt one when the
        ' Company row existed, and the Company one when it did not.
        Rs.Close()

    End Sub
End Class
