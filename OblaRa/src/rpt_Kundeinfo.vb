''' <summary>
''' The text boxes are filled once in ReportStart, not per Detail row.
''' </summary>
Public Class rpt_Kundeinfo
	Inherits DataDynamics.ActiveReports.ActiveReport

	''' <summary>
	''' Kontakt.ID of the customer to print. It must be set before the report runs, because
	''' ReportStart builds the query from it.
	''' </summary>
	Public KID As Long
	Dim rs As ADODB.Recordset
#Region " ActiveReports Designer generated code "

	''' <summary>
	''' The page header and footer are built with height 0 and the page margins are 0, so each
	''' printed page holds only Detail rows of the 3.47-inch-wide report.
	''' </summary>
	Private WithEvents PageHeader As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter As DataDynamics.ActiveReports.PageFooter
	Public Sub New()
		MyBase.New()

		'This call is required by the Active Reports Designer.
		InitializeComponent()
	End Sub

	'ActiveReports requires that this method be present in your code
	' Modify it using the ActiveReports Designer. Do not modify it
	' using the code editor.
	Private Sub InitializeComponent()
		Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(rpt_Kundeinfo))
		Me.Detail = New DataDynamics.ActiveReports.Detail
		Me.txtKunde1 = New DataDynamics.ActiveReports.TextBox
		Me.txtKunde2 = New DataDynamics.ActiveReports.TextBox
		Me.txtKunde3 = New DataDynamics.ActiveReports.TextBox
		Me.txtKunde4 = New DataDynamics.ActiveReports.TextBox
		Me.txtKunde5 = New DataDynamics.ActiveReports.TextBox
		Me.PageHeader = New DataDynamics.ActiveReports.PageHeader
		Me.PageFooter = New DataDynamics.ActiveReports.PageFooter
		CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.txtKunde5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
		'
		'Detail
		'
		Me.Detail.ColumnSpacing = 0.0!
		Me.Detail.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.txtKunde1, Me.txtKunde2, Me.txtKunde3, Me.txtKunde4, Me.txtKunde5})
		Me.Detail.Height = 1.009722!
		Me.Detail.KeepTogether = True
		Me.Detail.Name = "Detail"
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
		Me.txtKunde1.Height = 0.1965278!
		Me.txtKunde1.Left = 0.0!
		Me.txtKunde1.Name = "txtKunde1"
		Me.txtKunde1.Style = ""
		Me.txtKunde1.Text = Nothing
		Me.txtKunde1.Top = 0.0!
		Me.txtKunde1.Width = 3.247917!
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
		Me.txtKunde2.Height = 0.1972222!
		Me.txtKunde2.Left = 0.0!
		Me.txtKunde2.Name = "txtKunde2"
		Me.txtKunde2.Style = ""
		Me.txtKunde2.Text = Nothing
		Me.txtKunde2.Top = 0.1574803!
		Me.txtKunde2.Width = 3.247917!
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
		Me.txtKunde3.Height = 0.1965278!
		Me.txtKunde3.Left = 0.0!
		Me.txtKunde3.Name = "txtKunde3"
		Me.txtKunde3.Style = ""
		Me.txtKunde3.Text = Nothing
		Me.txtKunde3.Top = 0.39375!
		Me.txtKunde3.Width = 3.247917!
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
		Me.txtKunde4.Height = 0.1972222!
		Me.txtKunde4.Left = 0.0!
		Me.txtKunde4.Name = "txtKunde4"
		Me.txtKunde4.Style = ""
		Me.txtKunde4.Text = Nothing
		Me.txtKunde4.Top = 0.5902778!
		Me.txtKunde4.Width = 3.247917!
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
		Me.txtKunde5.Height = 0.1965278!
		Me.txtKunde5.Left = 0.0!
		Me.txtKunde5.Name = "txtKunde5"
		Me.txtKunde5.Style = ""
		Me.txtKunde5.Text = Nothing
		Me.txtKunde5.Top = 0.7875!
		Me.txtKunde5.Width = 3.247917!
		'
		'PageHeader
		'
		Me.PageHeader.Height = 0.0!
		Me.PageHeader.Name = "PageHeader"
		'
		'PageFooter
		'
		Me.PageFooter.Height = 0.0!
		Me.PageFooter.Name = "PageFooter"
		'
		'rpt_Kundeinfo
		'
		Me.MasterReport = False
		Me.PageSettings.Margins.Bottom = 0.0!
		Me.PageSettings.Margins.Left = 0.0!
		Me.PageSettings.Margins.Right = 0.0!
		Me.PageSettings.Margins.Top = 0.0!
		Me.PageSettings.PaperHeight = 11.69!
		Me.PageSettings.PaperWidth = 8.27!
		Me.PrintWidth = 3.472222!
		Me.Sections.Add(Me.PageHeader)
		Me.Sections.Add(Me.Detail)
		Me.Sections.Add(Me.PageFooter)
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-" & _
					"size: 10pt; color: Black; ", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold; ", "Heading1", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic; ", "Heading2", "Normal"))
		Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold; ", "Heading3", "Normal"))
		CType(Me.txtKunde1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtKunde2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtKunde3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtKunde4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.txtKunde5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

	End Sub

#End Region

	Private Sub Detail_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail.Format
		
	End Sub

	''' <summary>
	''' The five text boxes are stacked in Detail as lines of the address block, from top to bottom:
	''' Firma, Kontakt, Adr1, Adr2, then postcode with place name.
	''' </summary>
	Dim txtKunde1 As DataDynamics.ActiveReports.TextBox

	Dim txtKunde2 As DataDynamics.ActiveReports.TextBox

	Dim txtKunde3 As DataDynamics.ActiveReports.TextBox

	Dim txtKunde4 As DataDynamics.ActiveReports.TextBox

	Dim txtKunde5 As DataDynamics.ActiveReports.TextBox

	Private Sub rpt_Kundeinfo_ReportStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' Any failure from here on, including opening the recordset or a missing column, jumps to
        ' Feil instead of ending the report.
        On Error GoTo Feil


        rs = New ADODB.Recordset
        ' KID is a Long, so the concatenated filter contains only digits. LabCon is the connection
        ' the query runs on.
        rs.Open("Select * From Kontakt Where ID=" & KID, LabCon, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)

        ' EOF on the first read means no Kontakt row has this ID, and all five lines are set to
        ' empty text.
        If Not rs.EOF Then

            ' Each DBNull check is needed because assigning DBNull to a String property raises a
            ' cast error, which would send control to Feil.
            If Not IsDBNull(rs.Fields("Firma").Value) Then
                txtKunde1.Text = rs.Fields("Firma").Value
            Else
                txtKunde1.Text = ""
            End If

            If Not IsDBNull(rs.Fields("Kontakt").Value) Then
                txtKunde2.Text = rs.Fields("Kontakt").Value
            Else
                txtKunde2.Text = ""
            End If


            If Not IsDBNull(rs.Fields("Adr1").Value) Then
                txtKunde3.Text = rs.Fields("Adr1").Value
            Else
                txtKunde3.Text = ""
            End If


            If Not IsDBNull(rs.Fields("Adr2").Value) Then
                txtKunde4.Text = rs.Fields("Adr2").Value
            Else
                txtKunde4.Text = ""
            End If

            If Not IsDBNull(rs.Fields("Post").Value) Then
                ' The line joins the postcode with the place name looked up for it, as postcode &
                ' " " & FinnPostSted(postcode).
                txtKunde5.Text = rs.Fields("Post").Value & " " & FinnPostSted(rs.Fields("Post").Value)
            Else
                txtKunde5.Text = ""
            End If
        Else
            txtKunde1.Text = ""
            txtKunde2.Text = ""
            txtKunde3.Text = ""
            txtKunde4.Text = ""
            txtKunde5.Text = ""

        End If
        ' The recordset is closed and released before Exit Sub, so control never falls through
        ' into the handler.
        rs.Close()
        rs = Nothing
        Exit Sub
' Errors are reported and then cleared, so the report still renders, with any text boxes not yet
' filled left at their designer value of Nothing.
Feil:
        MsgBox(Err.Number & " " & Err.Description, MsgBoxStyle.Critical)
        Err.Clear()
        ' rs may be Nothing or already closed when the error occurs, so it is closed only if it
        ' exists and is open.
        If Not rs Is Nothing AndAlso rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
        rs = Nothing

    End Sub


End Class
