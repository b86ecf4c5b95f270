<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm_Ordre
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Ordre))
        Dim Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim btnPreview_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim btnSkriv_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim btnStandard_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standard")
        Dim btnLukk_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim Preview As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Print As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Standard As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standard")
        Dim Lukk As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.txtPasRef = New System.Windows.Forms.TextBox
        Me.txtKNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtPasNavn = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtFerdig = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtInnmeldt = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtNavn = New System.Windows.Forms.TextBox
        Me.txtArbBesk = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtKlokke = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboFerdig = New System.Windows.Forms.DateTimePicker
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cboAnsatt0 = New System.Windows.Forms.ComboBox
        Me.cboAvd0 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.cboAvd3 = New System.Windows.Forms.ComboBox
        Me.cboAnsatt3 = New System.Windows.Forms.ComboBox
        Me.cboAvd2 = New System.Windows.Forms.ComboBox
        Me.cboAnsatt2 = New System.Windows.Forms.ComboBox
        Me.cboAvd1 = New System.Windows.Forms.ComboBox
        Me.cboAnsatt1 = New System.Windows.Forms.ComboBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.txtNotaTekst = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.txtKommentar = New System.Windows.Forms.TextBox
        Me.TabControl2 = New System.Windows.Forms.TabControl
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.txtTotal = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtMva = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtRabatt = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtNetto = New Janus.Windows.GridEX.EditControls.NumericEditBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtPID = New System.Windows.Forms.TextBox
        Me.cmdPDelete = New Janus.Windows.EditControls.UIButton
        Me.cmdPEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdPNew = New Janus.Windows.EditControls.UIButton
        Me.GridP = New AxGridEX20.AxGridEX
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.txtMID = New System.Windows.Forms.TextBox
        Me.cmdMDelete = New Janus.Windows.EditControls.UIButton
        Me.cmdMEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdMNew = New Janus.Windows.EditControls.UIButton
        Me.GridM = New AxGridEX20.AxGridEX
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.cmdAPrint = New Janus.Windows.EditControls.UIButton
        Me.txtAID = New System.Windows.Forms.TextBox
        Me.cmdADelete = New Janus.Windows.EditControls.UIButton
        Me.cmdAEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdANew = New Janus.Windows.EditControls.UIButton
        Me.GridA = New AxGridEX20.AxGridEX
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton
        Me.cmdStandard = New Janus.Windows.EditControls.UIButton
        Me.cmdClose = New Janus.Windows.EditControls.UIButton
        Me.txtTimebok = New System.Windows.Forms.TextBox
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me.frm_Ordre_Fill_Panel = New System.Windows.Forms.Panel
        Me._frm_Ordre_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Ordre_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Ordre_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabControl2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        CType(Me.GridP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage5.SuspendLayout()
        CType(Me.GridM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        CType(Me.GridA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Ordre_Fill_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtPasRef)
        Me.GroupBox1.Controls.Add(Me.txtKNr)
        Me.GroupBox1.Controls.Add(Me.txtPasNavn)
        Me.GroupBox1.Controls.Add(Me.txtFerdig)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.txtInnmeldt)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.cboStatus)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtNavn)
        Me.GroupBox1.Controls.Add(Me.txtArbBesk)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(353, 169)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'txtPasRef
        '
        Me.txtPasRef.BackColor = System.Drawing.SystemColors.Window
        Me.txtPasRef.Location = New System.Drawing.Point(64, 89)
        Me.txtPasRef.Name = "txtPasRef"
        Me.txtPasRef.ReadOnly = True
        Me.txtPasRef.Size = New System.Drawing.Size(64, 20)
        Me.txtPasRef.TabIndex = 13
        '
        'txtKNr
        '
        Me.txtKNr.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtKNr.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtKNr.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Button
        Me.txtKNr.Location = New System.Drawing.Point(64, 19)
        Me.txtKNr.Name = "txtKNr"
        Me.txtKNr.ReadOnly = True
        Me.txtKNr.Size = New System.Drawing.Size(64, 20)
        Me.txtKNr.TabIndex = 1
        Me.txtKNr.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtPasNavn
        '
        Me.txtPasNavn.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtPasNavn.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtPasNavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Button
        Me.txtPasNavn.Location = New System.Drawing.Point(134, 89)
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.Size = New System.Drawing.Size(212, 20)
        Me.txtPasNavn.TabIndex = 6
        Me.txtPasNavn.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtFerdig
        '
        Me.txtFerdig.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtFerdig.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtFerdig.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Button
        Me.txtFerdig.Location = New System.Drawing.Point(64, 142)
        Me.txtFerdig.MaxLength = 5
        Me.txtFerdig.Name = "txtFerdig"
        Me.txtFerdig.ReadOnly = True
        Me.txtFerdig.Size = New System.Drawing.Size(200, 20)
        Me.txtFerdig.TabIndex = 12
        Me.txtFerdig.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(36, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Ferdig"
        '
        'txtInnmeldt
        '
        Me.txtInnmeldt.Location = New System.Drawing.Point(240, 116)
        Me.txtInnmeldt.Name = "txtInnmeldt"
        Me.txtInnmeldt.Size = New System.Drawing.Size(105, 20)
        Me.txtInnmeldt.TabIndex = 10
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(187, 116)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 9
        Me.Label4.Text = "Innmeldt"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(64, 116)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(115, 21)
        Me.cboStatus.TabIndex = 8
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 116)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Status"
        '
        'txtNavn
        '
        Me.txtNavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtNavn.Location = New System.Drawing.Point(134, 19)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.ReadOnly = True
        Me.txtNavn.Size = New System.Drawing.Size(211, 20)
        Me.txtNavn.TabIndex = 2
        '
        'txtArbBesk
        '
        Me.txtArbBesk.Location = New System.Drawing.Point(64, 43)
        Me.txtArbBesk.Multiline = True
        Me.txtArbBesk.Name = "txtArbBesk"
        Me.txtArbBesk.Size = New System.Drawing.Size(281, 40)
        Me.txtArbBesk.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 90)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "Pasient"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(9, 43)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Arbeid"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(38, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Kunde"
        '
        'txtKlokke
        '
        Me.txtKlokke.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtKlokke.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtKlokke.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Button
        Me.txtKlokke.Location = New System.Drawing.Point(260, 467)
        Me.txtKlokke.Mask = "00:00"
        Me.txtKlokke.MaxLength = 5
        Me.txtKlokke.Name = "txtKlokke"
        Me.txtKlokke.Size = New System.Drawing.Size(105, 20)
        Me.txtKlokke.TabIndex = 22
        Me.txtKlokke.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtKlokke.Visible = False
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(205, 467)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Klokken"
        Me.Label7.Visible = False
        '
        'cboFerdig
        '
        Me.cboFerdig.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboFerdig.Location = New System.Drawing.Point(84, 468)
        Me.cboFerdig.Name = "cboFerdig"
        Me.cboFerdig.Size = New System.Drawing.Size(116, 20)
        Me.cboFerdig.TabIndex = 20
        Me.cboFerdig.Visible = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(371, 6)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(270, 166)
        Me.TabControl1.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cboAnsatt0)
        Me.TabPage1.Controls.Add(Me.cboAvd0)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.cboAvd3)
        Me.TabPage1.Controls.Add(Me.cboAnsatt3)
        Me.TabPage1.Controls.Add(Me.cboAvd2)
        Me.TabPage1.Controls.Add(Me.cboAnsatt2)
        Me.TabPage1.Controls.Add(Me.cboAvd1)
        Me.TabPage1.Controls.Add(Me.cboAnsatt1)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(262, 140)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Arbeid utført av"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cboAnsatt0
        '
        Me.cboAnsatt0.FormattingEnabled = True
        Me.cboAnsatt0.Location = New System.Drawing.Point(9, 25)
        Me.cboAnsatt0.Name = "cboAnsatt0"
        Me.cboAnsatt0.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt0.TabIndex = 1
        '
        'cboAvd0
        '
        Me.cboAvd0.FormattingEnabled = True
        Me.cboAvd0.Location = New System.Drawing.Point(143, 25)
        Me.cboAvd0.Name = "cboAvd0"
        Me.cboAvd0.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd0.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(140, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Avdeling"
        '
        'cboAvd3
        '
        Me.cboAvd3.FormattingEnabled = True
        Me.cboAvd3.Location = New System.Drawing.Point(143, 112)
        Me.cboAvd3.Name = "cboAvd3"
        Me.cboAvd3.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd3.TabIndex = 8
        '
        'cboAnsatt3
        '
        Me.cboAnsatt3.FormattingEnabled = True
        Me.cboAnsatt3.Location = New System.Drawing.Point(9, 112)
        Me.cboAnsatt3.Name = "cboAnsatt3"
        Me.cboAnsatt3.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt3.TabIndex = 7
        '
        'cboAvd2
        '
        Me.cboAvd2.FormattingEnabled = True
        Me.cboAvd2.Location = New System.Drawing.Point(143, 83)
        Me.cboAvd2.Name = "cboAvd2"
        Me.cboAvd2.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd2.TabIndex = 6
        '
        'cboAnsatt2
        '
        Me.cboAnsatt2.FormattingEnabled = True
        Me.cboAnsatt2.Location = New System.Drawing.Point(9, 83)
        Me.cboAnsatt2.Name = "cboAnsatt2"
        Me.cboAnsatt2.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt2.TabIndex = 5
        '
        'cboAvd1
        '
        Me.cboAvd1.FormattingEnabled = True
        Me.cboAvd1.Location = New System.Drawing.Point(143, 54)
        Me.cboAvd1.Name = "cboAvd1"
        Me.cboAvd1.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd1.TabIndex = 4
        '
        'cboAnsatt1
        '
        Me.cboAnsatt1.FormattingEnabled = True
        Me.cboAnsatt1.Location = New System.Drawing.Point(9, 54)
        Me.cboAnsatt1.Name = "cboAnsatt1"
        Me.cboAnsatt1.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt1.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(9, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ansatt"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.txtNotaTekst)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(262, 140)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Tekst i ordre"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtNotaTekst
        '
        Me.txtNotaTekst.Location = New System.Drawing.Point(0, 0)
        Me.txtNotaTekst.Multiline = True
        Me.txtNotaTekst.Name = "txtNotaTekst"
        Me.txtNotaTekst.Size = New System.Drawing.Size(262, 140)
        Me.txtNotaTekst.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.txtKommentar)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(262, 140)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Interne notater"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'txtKommentar
        '
        Me.txtKommentar.Location = New System.Drawing.Point(0, 0)
        Me.txtKommentar.Multiline = True
        Me.txtKommentar.Name = "txtKommentar"
        Me.txtKommentar.Size = New System.Drawing.Size(262, 140)
        Me.txtKommentar.TabIndex = 0
        '
        'TabControl2
        '
        Me.TabControl2.Controls.Add(Me.TabPage4)
        Me.TabControl2.Controls.Add(Me.TabPage5)
        Me.TabControl2.Controls.Add(Me.TabPage6)
        Me.TabControl2.Location = New System.Drawing.Point(12, 178)
        Me.TabControl2.Name = "TabControl2"
        Me.TabControl2.SelectedIndex = 0
        Me.TabControl2.Size = New System.Drawing.Size(629, 283)
        Me.TabControl2.TabIndex = 2
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.txtTotal)
        Me.TabPage4.Controls.Add(Me.Label11)
        Me.TabPage4.Controls.Add(Me.txtMva)
        Me.TabPage4.Controls.Add(Me.Label10)
        Me.TabPage4.Controls.Add(Me.txtRabatt)
        Me.TabPage4.Controls.Add(Me.Label9)
        Me.TabPage4.Controls.Add(Me.txtNetto)
        Me.TabPage4.Controls.Add(Me.Label8)
        Me.TabPage4.Controls.Add(Me.txtPID)
        Me.TabPage4.Controls.Add(Me.cmdPDelete)
        Me.TabPage4.Controls.Add(Me.cmdPEdit)
        Me.TabPage4.Controls.Add(Me.cmdPNew)
        Me.TabPage4.Controls.Add(Me.GridP)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(621, 257)
        Me.TabPage4.TabIndex = 0
        Me.TabPage4.Text = "Produkter"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtTotal
        '
        Me.txtTotal.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtTotal.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtTotal.Location = New System.Drawing.Point(438, 230)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(83, 20)
        Me.txtTotal.TabIndex = 12
        Me.txtTotal.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTotal.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(398, 231)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Total:"
        '
        'txtMva
        '
        Me.txtMva.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtMva.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtMva.Location = New System.Drawing.Point(309, 231)
        Me.txtMva.Name = "txtMva"
        Me.txtMva.ReadOnly = True
        Me.txtMva.Size = New System.Drawing.Size(83, 20)
        Me.txtMva.TabIndex = 10
        Me.txtMva.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtMva.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(272, 231)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Mva:"
        '
        'txtRabatt
        '
        Me.txtRabatt.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtRabatt.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtRabatt.Location = New System.Drawing.Point(185, 231)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.ReadOnly = True
        Me.txtRabatt.Size = New System.Drawing.Size(83, 20)
        Me.txtRabatt.TabIndex = 8
        Me.txtRabatt.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRabatt.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(137, 231)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Rabatt:"
        '
        'txtNetto
        '
        Me.txtNetto.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.txtNetto.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.txtNetto.Location = New System.Drawing.Point(48, 231)
        Me.txtNetto.Name = "txtNetto"
        Me.txtNetto.ReadOnly = True
        Me.txtNetto.Size = New System.Drawing.Size(83, 20)
        Me.txtNetto.TabIndex = 6
        Me.txtNetto.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtNetto.Value = New Decimal(New Integer() {0, 0, 0, 131072})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 231)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Netto:"
        '
        'txtPID
        '
        Me.txtPID.Location = New System.Drawing.Point(543, 90)
        Me.txtPID.Name = "txtPID"
        Me.txtPID.Size = New System.Drawing.Size(75, 20)
        Me.txtPID.TabIndex = 3
        Me.txtPID.Text = "0"
        Me.txtPID.Visible = False
        '
        'cmdPDelete
        '
        Me.cmdPDelete.Location = New System.Drawing.Point(543, 61)
        Me.cmdPDelete.Name = "cmdPDelete"
        Me.cmdPDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdPDelete.TabIndex = 2
        Me.cmdPDelete.Text = "Slett"
        '
        'cmdPEdit
        '
        Me.cmdPEdit.Location = New System.Drawing.Point(543, 32)
        Me.cmdPEdit.Name = "cmdPEdit"
        Me.cmdPEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdPEdit.TabIndex = 1
        Me.cmdPEdit.Text = "Endre"
        '
        'cmdPNew
        '
        Me.cmdPNew.Location = New System.Drawing.Point(543, 3)
        Me.cmdPNew.Name = "cmdPNew"
        Me.cmdPNew.Size = New System.Drawing.Size(75, 23)
        Me.cmdPNew.TabIndex = 0
        Me.cmdPNew.Text = "Legg til"
        '
        'GridP
        '
        Me.GridP.Enabled = True
        Me.GridP.Location = New System.Drawing.Point(3, 3)
        Me.GridP.Name = "GridP"
        Me.GridP.OcxState = CType(resources.GetObject("GridP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridP.Size = New System.Drawing.Size(534, 222)
        Me.GridP.TabIndex = 0
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.txtMID)
        Me.TabPage5.Controls.Add(Me.cmdMDelete)
        Me.TabPage5.Controls.Add(Me.cmdMEdit)
        Me.TabPage5.Controls.Add(Me.cmdMNew)
        Me.TabPage5.Controls.Add(Me.GridM)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(621, 257)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "Materialer"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtMID
        '
        Me.txtMID.Location = New System.Drawing.Point(543, 90)
        Me.txtMID.Name = "txtMID"
        Me.txtMID.Size = New System.Drawing.Size(75, 20)
        Me.txtMID.TabIndex = 10
        Me.txtMID.Text = "0"
        Me.txtMID.Visible = False
        '
        'cmdMDelete
        '
        Me.cmdMDelete.Location = New System.Drawing.Point(543, 61)
        Me.cmdMDelete.Name = "cmdMDelete"
        Me.cmdMDelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdMDelete.TabIndex = 2
        Me.cmdMDelete.Text = "Slett"
        '
        'cmdMEdit
        '
        Me.cmdMEdit.Location = New System.Drawing.Point(543, 32)
        Me.cmdMEdit.Name = "cmdMEdit"
        Me.cmdMEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdMEdit.TabIndex = 1
        Me.cmdMEdit.Text = "Endre"
        '
        'cmdMNew
        '
        Me.cmdMNew.Location = New System.Drawing.Point(543, 3)
        Me.cmdMNew.Name = "cmdMNew"
        Me.cmdMNew.Size = New System.Drawing.Size(75, 23)
        Me.cmdMNew.TabIndex = 0
        Me.cmdMNew.Text = "Legg til"
        Me.cmdMNew.Visible = False
        '
        'GridM
        '
        Me.GridM.Enabled = True
        Me.GridM.Location = New System.Drawing.Point(3, 3)
        Me.GridM.Name = "GridM"
        Me.GridM.OcxState = CType(resources.GetObject("GridM.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridM.Size = New System.Drawing.Size(534, 248)
        Me.GridM.TabIndex = 6
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cmdAPrint)
        Me.TabPage6.Controls.Add(Me.txtAID)
        Me.TabPage6.Controls.Add(Me.cmdADelete)
        Me.TabPage6.Controls.Add(Me.cmdAEdit)
        Me.TabPage6.Controls.Add(Me.cmdANew)
        Me.TabPage6.Controls.Add(Me.GridA)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(621, 257)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "Avvik"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmdAPrint
        '
        Me.cmdAPrint.Location = New System.Drawing.Point(543, 90)
        Me.cmdAPrint.Name = "cmdAPrint"
        Me.cmdAPrint.Size = New System.Drawing.Size(75, 23)
        Me.cmdAPrint.TabIndex = 12
        Me.cmdAPrint.Text = "Skriv ut"
        '
        'txtAID
        '
        Me.txtAID.Location = New System.Drawing.Point(543, 129)
        Me.txtAID.Name = "txtAID"
        Me.txtAID.Size = New System.Drawing.Size(75, 20)
        Me.txtAID.TabIndex = 11
        Me.txtAID.Text = "0"
        Me.txtAID.Visible = False
        '
        'cmdADelete
        '
        Me.cmdADelete.Location = New System.Drawing.Point(543, 61)
        Me.cmdADelete.Name = "cmdADelete"
        Me.cmdADelete.Size = New System.Drawing.Size(75, 23)
        Me.cmdADelete.TabIndex = 9
        Me.cmdADelete.Text = "Slett"
        '
        'cmdAEdit
        '
        Me.cmdAEdit.Location = New System.Drawing.Point(543, 32)
        Me.cmdAEdit.Name = "cmdAEdit"
        Me.cmdAEdit.Size = New System.Drawing.Size(75, 23)
        Me.cmdAEdit.TabIndex = 8
        Me.cmdAEdit.Text = "Endre"
        '
        'cmdANew
        '
        Me.cmdANew.Location = New System.Drawing.Point(543, 3)
        Me.cmdANew.Name = "cmdANew"
        Me.cmdANew.Size = New System.Drawing.Size(75, 23)
        Me.cmdANew.TabIndex = 7
        Me.cmdANew.Text = "Legg til"
        '
        'GridA
        '
        Me.GridA.Enabled = True
        Me.GridA.Location = New System.Drawing.Point(3, 3)
        Me.GridA.Name = "GridA"
        Me.GridA.OcxState = CType(resources.GetObject("GridA.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridA.Size = New System.Drawing.Size(534, 251)
        Me.GridA.TabIndex = 6
        '
        'UiButton1
        '
        Me.UiButton1.Icon = CType(resources.GetObject("UiButton1.Icon"), System.Drawing.Icon)
        Me.UiButton1.Location = New System.Drawing.Point(647, 7)
        Me.UiButton1.Name = "UiButton1"
        Me.UiButton1.Size = New System.Drawing.Size(33, 23)
        Me.UiButton1.TabIndex = 3
        Me.UiButton1.ToolTipText = "Skriv ut til skjerm"
        Me.UiButton1.Visible = False
        '
        'UiButton2
        '
        Me.UiButton2.Icon = CType(resources.GetObject("UiButton2.Icon"), System.Drawing.Icon)
        Me.UiButton2.Location = New System.Drawing.Point(687, 7)
        Me.UiButton2.Name = "UiButton2"
        Me.UiButton2.Size = New System.Drawing.Size(35, 23)
        Me.UiButton2.TabIndex = 4
        Me.UiButton2.ToolTipText = "Skriv ut til skriver"
        Me.UiButton2.Visible = False
        '
        'cmdStandard
        '
        Me.cmdStandard.Location = New System.Drawing.Point(647, 36)
        Me.cmdStandard.Name = "cmdStandard"
        Me.cmdStandard.Size = New System.Drawing.Size(75, 23)
        Me.cmdStandard.TabIndex = 5
        Me.cmdStandard.Text = "Standard"
        Me.cmdStandard.ToolTipText = "Legg til som StandardOrdre"
        Me.cmdStandard.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(647, 438)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "&OK"
        Me.cmdClose.ToolTipText = "Sett som StandardOrdre"
        Me.cmdClose.Visible = False
        '
        'txtTimebok
        '
        Me.txtTimebok.Location = New System.Drawing.Point(651, 400)
        Me.txtTimebok.Name = "txtTimebok"
        Me.txtTimebok.Size = New System.Drawing.Size(52, 20)
        Me.txtTimebok.TabIndex = 7
        Me.txtTimebok.Text = "0"
        Me.txtTimebok.Visible = False
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 0
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        Toolbar.DockedColumn = 0
        Toolbar.DockedRow = 0
        Toolbar.FloatingLocation = New System.Drawing.Point(303, 341)
        Toolbar.FloatingSize = New System.Drawing.Size(236, 26)
        Toolbar.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Toolbar.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Toolbar.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Toolbar.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.None
        Toolbar.ShowInToolbarList = False
        Toolbar.Text = "Toolbar"
        Toolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {btnPreview_Tool, btnSkriv_Tool, btnStandard_Tool, btnLukk_Tool})
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        Preview.SharedProps.AppearancesLarge.Appearance = Appearance1
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        Preview.SharedProps.AppearancesSmall.Appearance = Appearance2
        Preview.SharedProps.Caption = "Forhåndsvisning"
        Preview.SharedProps.Category = "Menu"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        Print.SharedProps.AppearancesLarge.Appearance = Appearance3
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        Print.SharedProps.AppearancesSmall.Appearance = Appearance4
        Print.SharedProps.Caption = "Skriv ut"
        Print.SharedProps.Category = "Menu"
        Standard.SharedProps.Caption = "Standard"
        Standard.SharedProps.Category = "Menu"
        Standard.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Standard.SharedProps.ToolTipText = "Sett som StandardOrdre"
        Lukk.SharedProps.Caption = "Lukk"
        Lukk.SharedProps.Category = "Menu"
        Lukk.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {Preview, Print, Standard, Lukk})
        '
        'frm_Ordre_Fill_Panel
        '
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.txtKlokke)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.Label7)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.txtTimebok)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.cboFerdig)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.cmdClose)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.cmdStandard)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.UiButton2)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.UiButton1)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.TabControl2)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.TabControl1)
        Me.frm_Ordre_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.frm_Ordre_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Ordre_Fill_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.frm_Ordre_Fill_Panel.Location = New System.Drawing.Point(0, 51)
        Me.frm_Ordre_Fill_Panel.Name = "frm_Ordre_Fill_Panel"
        Me.frm_Ordre_Fill_Panel.Size = New System.Drawing.Size(729, 473)
        Me.frm_Ordre_Fill_Panel.TabIndex = 0
        '
        '_frm_Ordre_Toolbars_Dock_Area_Left
        '
        Me._frm_Ordre_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Ordre_Toolbars_Dock_Area_Left.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Ordre_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Ordre_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Ordre_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 51)
        Me._frm_Ordre_Toolbars_Dock_Area_Left.Name = "_frm_Ordre_Toolbars_Dock_Area_Left"
        Me._frm_Ordre_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 473)
        Me._frm_Ordre_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        '_frm_Ordre_Toolbars_Dock_Area_Right
        '
        Me._frm_Ordre_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Ordre_Toolbars_Dock_Area_Right.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Ordre_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Ordre_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Ordre_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(729, 51)
        Me._frm_Ordre_Toolbars_Dock_Area_Right.Name = "_frm_Ordre_Toolbars_Dock_Area_Right"
        Me._frm_Ordre_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 473)
        Me._frm_Ordre_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_Ordre_Toolbars_Dock_Area_Top
        '
        Me._frm_Ordre_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Ordre_Toolbars_Dock_Area_Top.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Ordre_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Ordre_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Ordre_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Ordre_Toolbars_Dock_Area_Top.Name = "_frm_Ordre_Toolbars_Dock_Area_Top"
        Me._frm_Ordre_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(729, 51)
        Me._frm_Ordre_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_Ordre_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.Color.FromArgb(CType(CType(158, Byte), Integer), CType(CType(190, Byte), Integer), CType(CType(245, Byte), Integer))
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 524)
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.Name = "_frm_Ordre_Toolbars_Dock_Area_Bottom"
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(729, 0)
        Me._frm_Ordre_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'frm_Ordre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(729, 524)
        Me.Controls.Add(Me.frm_Ordre_Fill_Panel)
        Me.Controls.Add(Me._frm_Ordre_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Ordre_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Ordre_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Ordre_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Ordre"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.GridP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.GridM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.GridA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Ordre_Fill_Panel.ResumeLayout(False)
        Me.frm_Ordre_Fill_Panel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtArbBesk As System.Windows.Forms.TextBox
    Friend WithEvents txtNavn As System.Windows.Forms.TextBox
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtInnmeldt As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents cmdPDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdPEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdPNew As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridP As AxGridEX20.AxGridEX
    Friend WithEvents cmdMDelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdMEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdMNew As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridM As AxGridEX20.AxGridEX
    Friend WithEvents cmdADelete As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdAEdit As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdANew As Janus.Windows.EditControls.UIButton
    Friend WithEvents GridA As AxGridEX20.AxGridEX
    Friend WithEvents txtNotaTekst As System.Windows.Forms.TextBox
    Friend WithEvents txtKommentar As System.Windows.Forms.TextBox
    Friend WithEvents UiButton1 As Janus.Windows.EditControls.UIButton
    Friend WithEvents UiButton2 As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdStandard As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdClose As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtPID As System.Windows.Forms.TextBox
    Friend WithEvents txtMID As System.Windows.Forms.TextBox
    Friend WithEvents txtAID As System.Windows.Forms.TextBox
    Friend WithEvents cboFerdig As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtKlokke As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTimebok As System.Windows.Forms.TextBox
    Friend WithEvents TBar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents frm_Ordre_Fill_Panel As System.Windows.Forms.Panel
    Friend WithEvents _frm_Ordre_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Ordre_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Ordre_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Ordre_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents txtFerdig As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents txtPasNavn As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtMva As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtRabatt As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtNetto As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents cmdAPrint As Janus.Windows.EditControls.UIButton
    Friend WithEvents txtKNr As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents cboAvd3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAnsatt3 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAvd2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAnsatt2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAvd1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAnsatt1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAvd0 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAnsatt0 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtPasRef As System.Windows.Forms.TextBox
End Class
