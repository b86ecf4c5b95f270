<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frm_NyFakturaT
#Region "Windows-kode genereret af Windows Form Designer"
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
        InitializeComponent()
	End Sub
	'Formen overskriver Dispose for at opfange komponentlisten.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	Public WithEvents cmdOK As System.Windows.Forms.Button
	Public WithEvents cmdClose As System.Windows.Forms.Button
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	'Bemærk: Følgende procedure kræves af Windows Form Designer
	'Det kan modificeres i Windows Form Designer.  Må ikke
	'modificeres i kodeeditoren.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
Me.components = New System.ComponentModel.Container()
Dim fGrid_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout()
Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_NyFakturaT))
Me.cmdOK = New System.Windows.Forms.Button()
Me.cmdClose = New System.Windows.Forms.Button()
Me.cmdMerkAlle = New System.Windows.Forms.Button()
Me.cmdMerkIngen = New System.Windows.Forms.Button()
Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
Me.cboTil = New Janus.Windows.CalendarCombo.CalendarCombo()
Me.cboFra = New Janus.Windows.CalendarCombo.CalendarCombo()
Me.Label2 = New System.Windows.Forms.Label()
Me.Label3 = New System.Windows.Forms.Label()
Me.Label4 = New System.Windows.Forms.Label()
Me.Label1 = New System.Windows.Forms.Label()
Me.cboFraKunde = New System.Windows.Forms.ComboBox()
Me.cboTilKunde = New System.Windows.Forms.ComboBox()
Me.cboHentUtvalg = New System.Windows.Forms.Button()
Me.fGrid = New Janus.Windows.GridEX.GridEX()
Me.chkSpesOrdre = New Janus.Windows.EditControls.UICheckBox()
Me.chkForfall = New Janus.Windows.EditControls.UICheckBox()
Me.cboForfall = New Janus.Windows.CalendarCombo.CalendarCombo()
CType(Me.fGrid,System.ComponentModel.ISupportInitialize).BeginInit
Me.SuspendLayout
'
'cmdOK
'
Me.cmdOK.BackColor = System.Drawing.SystemColors.Control
Me.cmdOK.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdOK.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdOK.Location = New System.Drawing.Point(546, 325)
Me.cmdOK.Name = "cmdOK"
Me.cmdOK.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdOK.Size = New System.Drawing.Size(65, 25)
Me.cmdOK.TabIndex = 9
Me.cmdOK.Text = "&Fakturer"
Me.cmdOK.UseVisualStyleBackColor = true
'
'cmdClose
'
Me.cmdClose.BackColor = System.Drawing.SystemColors.Control
Me.cmdClose.Cursor = System.Windows.Forms.Cursors.Default
Me.cmdClose.ForeColor = System.Drawing.SystemColors.ControlText
Me.cmdClose.Location = New System.Drawing.Point(618, 325)
Me.cmdClose.Name = "cmdClose"
Me.cmdClose.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.cmdClose.Size = New System.Drawing.Size(65, 25)
Me.cmdClose.TabIndex = 10
Me.cmdClose.Text = "&Avbryt"
Me.cmdClose.UseVisualStyleBackColor = true
'
'cmdMerkAlle
'
Me.cmdMerkAlle.Location = New System.Drawing.Point(27, 393)
Me.cmdMerkAlle.Name = "cmdMerkAlle"
Me.cmdMerkAlle.Size = New System.Drawing.Size(75, 25)
Me.cmdMerkAlle.TabIndex = 3
Me.cmdMerkAlle.Text = "Merk alle"
Me.cmdMerkAlle.UseVisualStyleBackColor = true
Me.cmdMerkAlle.Visible = false
'
'cmdMerkIngen
'
Me.cmdMerkIngen.Location = New System.Drawing.Point(108, 393)
Me.cmdMerkIngen.Name = "cmdMerkIngen"
Me.cmdMerkIngen.Size = New System.Drawing.Size(75, 25)
Me.cmdMerkIngen.TabIndex = 4
Me.cmdMerkIngen.Text = "Merk ingen"
Me.cmdMerkIngen.UseVisualStyleBackColor = true
Me.cmdMerkIngen.Visible = false
'
'Timer1
'
Me.Timer1.Enabled = true
'
'cboTil
'
Me.cboTil.DropDownCalendar.FirstMonth = New Date(2006, 12, 1, 0, 0, 0, 0)
Me.cboTil.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
Me.cboTil.Location = New System.Drawing.Point(93, 38)
Me.cboTil.Name = "cboTil"
Me.cboTil.Size = New System.Drawing.Size(100, 20)
Me.cboTil.TabIndex = 3
'
'cboFra
'
Me.cboFra.DropDownCalendar.FirstMonth = New Date(2006, 12, 1, 0, 0, 0, 0)
Me.cboFra.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
Me.cboFra.Location = New System.Drawing.Point(93, 12)
Me.cboFra.Name = "cboFra"
Me.cboFra.Size = New System.Drawing.Size(100, 20)
Me.cboFra.TabIndex = 1
'
'Label2
'
Me.Label2.BackColor = System.Drawing.SystemColors.Control
Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label2.Location = New System.Drawing.Point(6, 12)
Me.Label2.Name = "Label2"
Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label2.Size = New System.Drawing.Size(81, 17)
Me.Label2.TabIndex = 0
Me.Label2.Text = "F.o.m"
'
'Label3
'
Me.Label3.BackColor = System.Drawing.SystemColors.Control
Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label3.Location = New System.Drawing.Point(6, 38)
Me.Label3.Name = "Label3"
Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label3.Size = New System.Drawing.Size(81, 17)
Me.Label3.TabIndex = 2
Me.Label3.Text = "T.o.m"
'
'Label4
'
Me.Label4.BackColor = System.Drawing.SystemColors.Control
Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label4.Location = New System.Drawing.Point(220, 38)
Me.Label4.Name = "Label4"
Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label4.Size = New System.Drawing.Size(81, 17)
Me.Label4.TabIndex = 6
Me.Label4.Text = "Til kunde"
'
'Label1
'
Me.Label1.BackColor = System.Drawing.SystemColors.Control
Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
Me.Label1.Location = New System.Drawing.Point(220, 12)
Me.Label1.Name = "Label1"
Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.Label1.Size = New System.Drawing.Size(81, 17)
Me.Label1.TabIndex = 4
Me.Label1.Text = "Fra kunde"
'
'cboFraKunde
'
Me.cboFraKunde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cboFraKunde.FormattingEnabled = true
Me.cboFraKunde.Location = New System.Drawing.Point(307, 12)
Me.cboFraKunde.Name = "cboFraKunde"
Me.cboFraKunde.Size = New System.Drawing.Size(304, 21)
Me.cboFraKunde.TabIndex = 5
'
'cboTilKunde
'
Me.cboTilKunde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
Me.cboTilKunde.FormattingEnabled = true
Me.cboTilKunde.Location = New System.Drawing.Point(307, 39)
Me.cboTilKunde.Name = "cboTilKunde"
Me.cboTilKunde.Size = New System.Drawing.Size(304, 21)
Me.cboTilKunde.TabIndex = 7
'
'cboHentUtvalg
'
Me.cboHentUtvalg.ForeColor = System.Drawing.Color.Red
Me.cboHentUtvalg.Location = New System.Drawing.Point(617, 12)
Me.cboHentUtvalg.Name = "cboHentUtvalg"
Me.cboHentUtvalg.Size = New System.Drawing.Size(75, 23)
Me.cboHentUtvalg.TabIndex = 8
Me.cboHentUtvalg.Text = "Hent utvalg"
Me.cboHentUtvalg.UseVisualStyleBackColor = true
'
'fGrid
'
Me.fGrid.AllowCardSizing = false
Me.fGrid.AllowColumnDrag = false
Me.fGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
Me.fGrid.ColumnAutoResize = true
fGrid_DesignTimeLayout.LayoutString = resources.GetString("fGrid_DesignTimeLayout.LayoutString")
Me.fGrid.DesignTimeLayout = fGrid_DesignTimeLayout
Me.fGrid.GroupByBoxVisible = false
Me.fGrid.Location = New System.Drawing.Point(8, 66)
Me.fGrid.Name = "fGrid"
Me.fGrid.SelectionMode = Janus.Windows.GridEX.SelectionMode.MultipleSelection
Me.fGrid.Size = New System.Drawing.Size(687, 253)
Me.fGrid.TabIndex = 11
Me.fGrid.TotalRow = Janus.Windows.GridEX.InheritableBoolean.[True]
'
'chkSpesOrdre
'
Me.chkSpesOrdre.Location = New System.Drawing.Point(12, 329)
Me.chkSpesOrdre.Name = "chkSpesOrdre"
Me.chkSpesOrdre.Size = New System.Drawing.Size(140, 18)
Me.chkSpesOrdre.TabIndex = 12
Me.chkSpesOrdre.Text = "Spesifisering av faktura"
'
'chkForfall
'
Me.chkForfall.Location = New System.Drawing.Point(158, 329)
Me.chkForfall.Name = "chkForfall"
Me.chkForfall.Size = New System.Drawing.Size(122, 18)
Me.chkForfall.TabIndex = 13
Me.chkForfall.Text = "Overstyr forfallsdato"
'
'cboForfall
'
Me.cboForfall.DropDownCalendar.FirstMonth = New Date(2006, 12, 1, 0, 0, 0, 0)
Me.cboForfall.DropDownCalendar.VisualStyle = Janus.Windows.CalendarCombo.VisualStyle.Office2003
Me.cboForfall.Enabled = false
Me.cboForfall.Location = New System.Drawing.Point(286, 329)
Me.cboForfall.Name = "cboForfall"
Me.cboForfall.Size = New System.Drawing.Size(100, 20)
Me.cboForfall.TabIndex = 14
'
'frm_NyFakturaT
'
Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
Me.BackColor = System.Drawing.SystemColors.Control
Me.ClientSize = New System.Drawing.Size(700, 357)
Me.Controls.Add(Me.cboForfall)
Me.Controls.Add(Me.chkForfall)
Me.Controls.Add(Me.chkSpesOrdre)
Me.Controls.Add(Me.fGrid)
Me.Controls.Add(Me.cboHentUtvalg)
Me.Controls.Add(Me.cboTilKunde)
Me.Controls.Add(Me.cboFraKunde)
Me.Controls.Add(Me.Label1)
Me.Controls.Add(Me.Label4)
Me.Controls.Add(Me.cboTil)
Me.Controls.Add(Me.cboFra)
Me.Controls.Add(Me.Label2)
Me.Controls.Add(Me.Label3)
Me.Controls.Add(Me.cmdMerkIngen)
Me.Controls.Add(Me.cmdMerkAlle)
Me.Controls.Add(Me.cmdOK)
Me.Controls.Add(Me.cmdClose)
Me.Cursor = System.Windows.Forms.Cursors.Default
Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
Me.Location = New System.Drawing.Point(3, 22)
Me.MaximizeBox = false
Me.MinimizeBox = false
Me.Name = "frm_NyFakturaT"
Me.RightToLeft = System.Windows.Forms.RightToLeft.No
Me.ShowInTaskbar = false
Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
Me.Text = "Faktura"
CType(Me.fGrid,System.ComponentModel.ISupportInitialize).EndInit
Me.ResumeLayout(false)
Me.PerformLayout

End Sub
    Friend WithEvents cmdMerkAlle As System.Windows.Forms.Button
    Friend WithEvents cmdMerkIngen As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents cboTil As Janus.Windows.CalendarCombo.CalendarCombo
    Friend WithEvents cboFra As Janus.Windows.CalendarCombo.CalendarCombo
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboFraKunde As System.Windows.Forms.ComboBox
    Friend WithEvents cboTilKunde As System.Windows.Forms.ComboBox
    Friend WithEvents cboHentUtvalg As System.Windows.Forms.Button
    Friend WithEvents fGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents chkSpesOrdre As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkForfall As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents cboForfall As Janus.Windows.CalendarCombo.CalendarCombo
#End Region 
End Class
