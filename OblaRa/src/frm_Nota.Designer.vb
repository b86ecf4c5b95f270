Partial Class frm_Nota
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim GridPas_DesignTimeLayout As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Nota))
        Dim Toolbar As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Toolbar")
        Dim _Preview_Toolbar_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim _Print_Toolbar_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim _Frm_Nota_Toolbar_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Arbeidskort")
        Dim _Standard_Toolbar_Tool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standard")
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avbryt")
        Dim PreviewTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Preview")
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim PrintTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Print")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim StandardTool As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standard")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lukk")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avbryt")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Arbeidskort")
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.cboProvet = New Janus.Windows.CalendarCombo.CalendarCombo
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtRef = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtPasRef = New System.Windows.Forms.TextBox
        Me.cboAnsvarlig = New System.Windows.Forms.ComboBox
        Me.txtKNr = New Janus.Windows.GridEX.EditControls.EditBox
        Me.Label14 = New System.Windows.Forms.Label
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
        Me.GridPas = New Janus.Windows.GridEX.GridEX
        Me.txtKlokke = New Janus.Windows.GridEX.EditControls.MaskedEditBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboFerdig = New System.Windows.Forms.DateTimePicker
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
        Me.txtNotaTekst = New System.Windows.Forms.TextBox
        Me.txtNotater = New System.Windows.Forms.TextBox
        Me.UiButton3 = New Janus.Windows.EditControls.UIButton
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
        Me.txtMLinkID = New System.Windows.Forms.TextBox
        Me.txtMID = New System.Windows.Forms.TextBox
        Me.cmdMDelete = New Janus.Windows.EditControls.UIButton
        Me.cmdMEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdMNew = New Janus.Windows.EditControls.UIButton
        Me.txtFarge = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtKommentar = New Janus.Windows.GridEX.EditControls.EditBox
        Me.txtVedlegg = New Janus.Windows.GridEX.EditControls.EditBox
        Me.cmdAPrint = New Janus.Windows.EditControls.UIButton
        Me.txtAID = New System.Windows.Forms.TextBox
        Me.cmdADelete = New Janus.Windows.EditControls.UIButton
        Me.cmdAEdit = New Janus.Windows.EditControls.UIButton
        Me.cmdANew = New Janus.Windows.EditControls.UIButton
        Me.UiButton1 = New Janus.Windows.EditControls.UIButton
        Me.UiButton2 = New Janus.Windows.EditControls.UIButton
        Me.cmdStandard = New Janus.Windows.EditControls.UIButton
        Me.cmdClose = New Janus.Windows.EditControls.UIButton
        Me.txtTimebok = New System.Windows.Forms.TextBox
        Me.frm_Nota_Fill_Panel = New System.Windows.Forms.Panel
        Me.UiTab2 = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage8 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage9 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage10 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTab1 = New Janus.Windows.UI.Tab.UITab
        Me.UiTabPage1 = New Janus.Windows.UI.Tab.UITabPage
        Me.GridP = New AxGridEX20.AxGridEX
        Me.UiTabPage2 = New Janus.Windows.UI.Tab.UITabPage
        Me.GridM = New AxGridEX20.AxGridEX
        Me.UiTabPage3 = New Janus.Windows.UI.Tab.UITabPage
        Me.Tenner = New AxTechTeethctrl.Axctl_Tenner
        Me.UiTabPage4 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage5 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage6 = New Janus.Windows.UI.Tab.UITabPage
        Me.UiTabPage7 = New Janus.Windows.UI.Tab.UITabPage
        Me.GridA = New AxGridEX20.AxGridEX
        Me.txtFerdigTid = New Janus.Windows.GridEX.EditControls.EditBox
        Me._frm_Nota_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.TBar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Nota_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Nota_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Nota_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.GroupBox1.SuspendLayout()
        CType(Me.GridPas, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.frm_Nota_Fill_Panel.SuspendLayout()
        CType(Me.UiTab2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab2.SuspendLayout()
        Me.UiTabPage8.SuspendLayout()
        Me.UiTabPage9.SuspendLayout()
        Me.UiTabPage10.SuspendLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTab1.SuspendLayout()
        Me.UiTabPage1.SuspendLayout()
        CType(Me.GridP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage2.SuspendLayout()
        CType(Me.GridM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage3.SuspendLayout()
        CType(Me.Tenner, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiTabPage4.SuspendLayout()
        Me.UiTabPage5.SuspendLayout()
        Me.UiTabPage6.SuspendLayout()
        Me.UiTabPage7.SuspendLayout()
        CType(Me.GridA, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cboProvet)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.txtRef)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.txtPasRef)
        Me.GroupBox1.Controls.Add(Me.cboAnsvarlig)
        Me.GroupBox1.Controls.Add(Me.txtKNr)
        Me.GroupBox1.Controls.Add(Me.Label14)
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
        Me.GroupBox1.Controls.Add(Me.GridPas)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(353, 246)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'cboProvet
        '
        Me.cboProvet.Location = New System.Drawing.Point(69, 193)
        Me.cboProvet.MaxDate = New Date(2050, 12, 31, 0, 0, 0, 0)
        Me.cboProvet.MinDate = New Date(1900, 1, 1, 0, 0, 0, 0)
        Me.cboProvet.Name = "cboProvet"
        Me.cboProvet.Nullable = True
        Me.cboProvet.Size = New System.Drawing.Size(115, 20)
        Me.cboProvet.TabIndex = 17
        Me.cboProvet.TodayButtonText = "Idag"
        Me.cboProvet.Value = New Date(2010, 9, 21, 0, 0, 0, 0)
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(8, 194)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(51, 13)
        Me.Label16.TabIndex = 16
        Me.Label16.Text = "Ø. prøvet"
        '
        'txtRef
        '
        Me.txtRef.Location = New System.Drawing.Point(70, 88)
        Me.txtRef.MaxLength = 50
        Me.txtRef.Name = "txtRef"
        Me.txtRef.Size = New System.Drawing.Size(275, 20)
        Me.txtRef.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(9, 91)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(27, 13)
        Me.Label15.TabIndex = 5
        Me.Label15.Text = "Ref."
        '
        'txtPasRef
        '
        Me.txtPasRef.BackColor = System.Drawing.SystemColors.Window
        Me.txtPasRef.Location = New System.Drawing.Point(69, 114)
        Me.txtPasRef.MaxLength = 10
        Me.txtPasRef.Name = "txtPasRef"
        Me.txtPasRef.Size = New System.Drawing.Size(64, 20)
        Me.txtPasRef.TabIndex = 8
        '
        'cboAnsvarlig
        '
        Me.cboAnsvarlig.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnsvarlig.FormattingEnabled = True
        Me.cboAnsvarlig.Location = New System.Drawing.Point(69, 219)
        Me.cboAnsvarlig.Name = "cboAnsvarlig"
        Me.cboAnsvarlig.Size = New System.Drawing.Size(276, 21)
        Me.cboAnsvarlig.TabIndex = 19
        '
        'txtKNr
        '
        Me.txtKNr.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtKNr.Location = New System.Drawing.Point(69, 19)
        Me.txtKNr.Name = "txtKNr"
        Me.txtKNr.ReadOnly = True
        Me.txtKNr.Size = New System.Drawing.Size(64, 20)
        Me.txtKNr.TabIndex = 1
        Me.txtKNr.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(9, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Ansvarlig:"
        '
        'txtPasNavn
        '
        Me.txtPasNavn.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtPasNavn.Location = New System.Drawing.Point(137, 114)
        Me.txtPasNavn.MaxLength = 50
        Me.txtPasNavn.Name = "txtPasNavn"
        Me.txtPasNavn.Size = New System.Drawing.Size(208, 20)
        Me.txtPasNavn.TabIndex = 9
        Me.txtPasNavn.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'txtFerdig
        '
        Me.txtFerdig.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtFerdig.Location = New System.Drawing.Point(69, 167)
        Me.txtFerdig.MaxLength = 5
        Me.txtFerdig.Name = "txtFerdig"
        Me.txtFerdig.ReadOnly = True
        Me.txtFerdig.Size = New System.Drawing.Size(276, 20)
        Me.txtFerdig.TabIndex = 15
        Me.txtFerdig.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(9, 168)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(47, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "Ø. ferdig"
        '
        'txtInnmeldt
        '
        Me.txtInnmeldt.Location = New System.Drawing.Point(248, 141)
        Me.txtInnmeldt.Name = "txtInnmeldt"
        Me.txtInnmeldt.Size = New System.Drawing.Size(97, 20)
        Me.txtInnmeldt.TabIndex = 13
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(195, 141)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "Innmeldt"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(69, 140)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(115, 21)
        Me.cboStatus.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(9, 141)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(45, 16)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Status"
        '
        'txtNavn
        '
        Me.txtNavn.BackColor = System.Drawing.SystemColors.Window
        Me.txtNavn.Location = New System.Drawing.Point(137, 19)
        Me.txtNavn.Name = "txtNavn"
        Me.txtNavn.ReadOnly = True
        Me.txtNavn.Size = New System.Drawing.Size(208, 20)
        Me.txtNavn.TabIndex = 2
        '
        'txtArbBesk
        '
        Me.txtArbBesk.Location = New System.Drawing.Point(69, 43)
        Me.txtArbBesk.Multiline = True
        Me.txtArbBesk.Name = "txtArbBesk"
        Me.txtArbBesk.Size = New System.Drawing.Size(276, 40)
        Me.txtArbBesk.TabIndex = 4
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(9, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(42, 13)
        Me.Label3.TabIndex = 7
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
        'GridPas
        '
        Me.GridPas.AllowCardSizing = False
        Me.GridPas.AllowColumnDrag = False
        Me.GridPas.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[True]
        Me.GridPas.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[True]
        GridPas_DesignTimeLayout.LayoutString = resources.GetString("GridPas_DesignTimeLayout.LayoutString")
        Me.GridPas.DesignTimeLayout = GridPas_DesignTimeLayout
        Me.GridPas.GroupByBoxVisible = False
        Me.GridPas.Location = New System.Drawing.Point(69, 135)
        Me.GridPas.Name = "GridPas"
        Me.GridPas.Size = New System.Drawing.Size(278, 84)
        Me.GridPas.TabIndex = 18
        Me.GridPas.Visible = False
        '
        'txtKlokke
        '
        Me.txtKlokke.ButtonStyle = Janus.Windows.GridEX.EditControls.EditButtonStyle.Ellipsis
        Me.txtKlokke.Location = New System.Drawing.Point(188, 596)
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
        Me.Label7.Location = New System.Drawing.Point(133, 596)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 16)
        Me.Label7.TabIndex = 21
        Me.Label7.Text = "Klokken"
        Me.Label7.Visible = False
        '
        'cboFerdig
        '
        Me.cboFerdig.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.cboFerdig.Location = New System.Drawing.Point(12, 597)
        Me.cboFerdig.Name = "cboFerdig"
        Me.cboFerdig.Size = New System.Drawing.Size(116, 20)
        Me.cboFerdig.TabIndex = 20
        Me.cboFerdig.Visible = False
        '
        'cboAnsatt0
        '
        Me.cboAnsatt0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnsatt0.FormattingEnabled = True
        Me.cboAnsatt0.Location = New System.Drawing.Point(12, 25)
        Me.cboAnsatt0.Name = "cboAnsatt0"
        Me.cboAnsatt0.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt0.TabIndex = 1
        '
        'cboAvd0
        '
        Me.cboAvd0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvd0.FormattingEnabled = True
        Me.cboAvd0.Location = New System.Drawing.Point(146, 25)
        Me.cboAvd0.Name = "cboAvd0"
        Me.cboAvd0.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd0.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(143, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Avdeling"
        '
        'cboAvd3
        '
        Me.cboAvd3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvd3.FormattingEnabled = True
        Me.cboAvd3.Location = New System.Drawing.Point(146, 112)
        Me.cboAvd3.Name = "cboAvd3"
        Me.cboAvd3.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd3.TabIndex = 8
        '
        'cboAnsatt3
        '
        Me.cboAnsatt3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnsatt3.FormattingEnabled = True
        Me.cboAnsatt3.Location = New System.Drawing.Point(12, 112)
        Me.cboAnsatt3.Name = "cboAnsatt3"
        Me.cboAnsatt3.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt3.TabIndex = 7
        '
        'cboAvd2
        '
        Me.cboAvd2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvd2.FormattingEnabled = True
        Me.cboAvd2.Location = New System.Drawing.Point(146, 83)
        Me.cboAvd2.Name = "cboAvd2"
        Me.cboAvd2.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd2.TabIndex = 6
        '
        'cboAnsatt2
        '
        Me.cboAnsatt2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnsatt2.FormattingEnabled = True
        Me.cboAnsatt2.Location = New System.Drawing.Point(12, 83)
        Me.cboAnsatt2.Name = "cboAnsatt2"
        Me.cboAnsatt2.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt2.TabIndex = 5
        '
        'cboAvd1
        '
        Me.cboAvd1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAvd1.FormattingEnabled = True
        Me.cboAvd1.Location = New System.Drawing.Point(146, 54)
        Me.cboAvd1.Name = "cboAvd1"
        Me.cboAvd1.Size = New System.Drawing.Size(113, 21)
        Me.cboAvd1.TabIndex = 4
        '
        'cboAnsatt1
        '
        Me.cboAnsatt1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboAnsatt1.FormattingEnabled = True
        Me.cboAnsatt1.Location = New System.Drawing.Point(12, 54)
        Me.cboAnsatt1.Name = "cboAnsatt1"
        Me.cboAnsatt1.Size = New System.Drawing.Size(113, 21)
        Me.cboAnsatt1.TabIndex = 3
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(37, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Ansatt"
        '
        'txtNotaTekst
        '
        Me.txtNotaTekst.Location = New System.Drawing.Point(3, 3)
        Me.txtNotaTekst.Multiline = True
        Me.txtNotaTekst.Name = "txtNotaTekst"
        Me.txtNotaTekst.Size = New System.Drawing.Size(260, 213)
        Me.txtNotaTekst.TabIndex = 0
        '
        'txtNotater
        '
        Me.txtNotater.Location = New System.Drawing.Point(3, 3)
        Me.txtNotater.Multiline = True
        Me.txtNotater.Name = "txtNotater"
        Me.txtNotater.Size = New System.Drawing.Size(260, 213)
        Me.txtNotater.TabIndex = 0
        '
        'UiButton3
        '
        Me.UiButton3.Location = New System.Drawing.Point(543, 90)
        Me.UiButton3.Name = "UiButton3"
        Me.UiButton3.Size = New System.Drawing.Size(75, 46)
        Me.UiButton3.TabIndex = 13
        Me.UiButton3.Text = "Nytt materiale på valgt produkt"
        '
        'txtTotal
        '
        Me.txtTotal.Location = New System.Drawing.Point(434, 231)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(83, 20)
        Me.txtTotal.TabIndex = 12
        Me.txtTotal.Text = "0,00"
        Me.txtTotal.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtTotal.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(394, 232)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(34, 13)
        Me.Label11.TabIndex = 11
        Me.Label11.Text = "Total:"
        '
        'txtMva
        '
        Me.txtMva.Location = New System.Drawing.Point(305, 232)
        Me.txtMva.Name = "txtMva"
        Me.txtMva.ReadOnly = True
        Me.txtMva.Size = New System.Drawing.Size(83, 20)
        Me.txtMva.TabIndex = 10
        Me.txtMva.Text = "0,00"
        Me.txtMva.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtMva.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(268, 232)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 9
        Me.Label10.Text = "Mva:"
        '
        'txtRabatt
        '
        Me.txtRabatt.Location = New System.Drawing.Point(181, 232)
        Me.txtRabatt.Name = "txtRabatt"
        Me.txtRabatt.ReadOnly = True
        Me.txtRabatt.Size = New System.Drawing.Size(83, 20)
        Me.txtRabatt.TabIndex = 8
        Me.txtRabatt.Text = "0,00"
        Me.txtRabatt.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtRabatt.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(133, 232)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(42, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Rabatt:"
        '
        'txtNetto
        '
        Me.txtNetto.Location = New System.Drawing.Point(44, 232)
        Me.txtNetto.Name = "txtNetto"
        Me.txtNetto.ReadOnly = True
        Me.txtNetto.Size = New System.Drawing.Size(83, 20)
        Me.txtNetto.TabIndex = 6
        Me.txtNetto.Text = "0,00"
        Me.txtNetto.TextAlignment = Janus.Windows.GridEX.TextAlignment.Far
        Me.txtNetto.Value = New Decimal(New Integer() {0, 0, 0, 0})
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(2, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(36, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Netto:"
        '
        'txtPID
        '
        Me.txtPID.Location = New System.Drawing.Point(543, 205)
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
        'txtMLinkID
        '
        Me.txtMLinkID.Location = New System.Drawing.Point(543, 116)
        Me.txtMLinkID.Name = "txtMLinkID"
        Me.txtMLinkID.Size = New System.Drawing.Size(75, 20)
        Me.txtMLinkID.TabIndex = 11
        Me.txtMLinkID.Text = "0"
        Me.txtMLinkID.Visible = False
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
        'txtFarge
        '
        Me.txtFarge.Location = New System.Drawing.Point(3, 3)
        Me.txtFarge.Multiline = True
        Me.txtFarge.Name = "txtFarge"
        Me.txtFarge.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtFarge.Size = New System.Drawing.Size(615, 251)
        Me.txtFarge.TabIndex = 1
        '
        'txtKommentar
        '
        Me.txtKommentar.Location = New System.Drawing.Point(3, 3)
        Me.txtKommentar.Multiline = True
        Me.txtKommentar.Name = "txtKommentar"
        Me.txtKommentar.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtKommentar.Size = New System.Drawing.Size(615, 251)
        Me.txtKommentar.TabIndex = 0
        '
        'txtVedlegg
        '
        Me.txtVedlegg.Location = New System.Drawing.Point(3, 3)
        Me.txtVedlegg.Multiline = True
        Me.txtVedlegg.Name = "txtVedlegg"
        Me.txtVedlegg.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtVedlegg.Size = New System.Drawing.Size(615, 251)
        Me.txtVedlegg.TabIndex = 1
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
        Me.cmdClose.Location = New System.Drawing.Point(647, 469)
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
        'frm_Nota_Fill_Panel
        '
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.UiTab2)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.UiTab1)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.txtFerdigTid)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.GroupBox1)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.txtKlokke)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.Label7)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.txtTimebok)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.cboFerdig)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.cmdClose)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.cmdStandard)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.UiButton2)
        Me.frm_Nota_Fill_Panel.Controls.Add(Me.UiButton1)
        Me.frm_Nota_Fill_Panel.Cursor = System.Windows.Forms.Cursors.Default
        Me.frm_Nota_Fill_Panel.Location = New System.Drawing.Point(0, 26)
        Me.frm_Nota_Fill_Panel.Name = "frm_Nota_Fill_Panel"
        Me.frm_Nota_Fill_Panel.Size = New System.Drawing.Size(729, 620)
        Me.frm_Nota_Fill_Panel.TabIndex = 0
        '
        'UiTab2
        '
        Me.UiTab2.Location = New System.Drawing.Point(371, 7)
        Me.UiTab2.Name = "UiTab2"
        Me.UiTab2.Size = New System.Drawing.Size(270, 243)
        Me.UiTab2.TabIndex = 5
        Me.UiTab2.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage8, Me.UiTabPage9, Me.UiTabPage10})
        '
        'UiTabPage8
        '
        Me.UiTabPage8.Controls.Add(Me.cboAnsatt0)
        Me.UiTabPage8.Controls.Add(Me.Label12)
        Me.UiTabPage8.Controls.Add(Me.cboAvd0)
        Me.UiTabPage8.Controls.Add(Me.cboAnsatt1)
        Me.UiTabPage8.Controls.Add(Me.Label13)
        Me.UiTabPage8.Controls.Add(Me.cboAvd1)
        Me.UiTabPage8.Controls.Add(Me.cboAvd3)
        Me.UiTabPage8.Controls.Add(Me.cboAnsatt2)
        Me.UiTabPage8.Controls.Add(Me.cboAnsatt3)
        Me.UiTabPage8.Controls.Add(Me.cboAvd2)
        Me.UiTabPage8.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage8.Name = "UiTabPage8"
        Me.UiTabPage8.Size = New System.Drawing.Size(266, 219)
        Me.UiTabPage8.TabStop = True
        Me.UiTabPage8.Text = "Arbeid utført av"
        '
        'UiTabPage9
        '
        Me.UiTabPage9.Controls.Add(Me.txtNotaTekst)
        Me.UiTabPage9.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage9.Name = "UiTabPage9"
        Me.UiTabPage9.Size = New System.Drawing.Size(266, 219)
        Me.UiTabPage9.TabStop = True
        Me.UiTabPage9.Text = "Tekst i ordre"
        '
        'UiTabPage10
        '
        Me.UiTabPage10.Controls.Add(Me.txtNotater)
        Me.UiTabPage10.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage10.Name = "UiTabPage10"
        Me.UiTabPage10.Size = New System.Drawing.Size(266, 219)
        Me.UiTabPage10.TabStop = True
        Me.UiTabPage10.Text = "Interne notater"
        '
        'UiTab1
        '
        Me.UiTab1.Location = New System.Drawing.Point(13, 251)
        Me.UiTab1.Name = "UiTab1"
        Me.UiTab1.Size = New System.Drawing.Size(624, 283)
        Me.UiTab1.TabIndex = 5
        Me.UiTab1.TabPages.AddRange(New Janus.Windows.UI.Tab.UITabPage() {Me.UiTabPage1, Me.UiTabPage2, Me.UiTabPage3, Me.UiTabPage4, Me.UiTabPage5, Me.UiTabPage6, Me.UiTabPage7})
        '
        'UiTabPage1
        '
        Me.UiTabPage1.Controls.Add(Me.txtTotal)
        Me.UiTabPage1.Controls.Add(Me.Label11)
        Me.UiTabPage1.Controls.Add(Me.UiButton3)
        Me.UiTabPage1.Controls.Add(Me.txtMva)
        Me.UiTabPage1.Controls.Add(Me.GridP)
        Me.UiTabPage1.Controls.Add(Me.Label10)
        Me.UiTabPage1.Controls.Add(Me.cmdPNew)
        Me.UiTabPage1.Controls.Add(Me.txtRabatt)
        Me.UiTabPage1.Controls.Add(Me.cmdPEdit)
        Me.UiTabPage1.Controls.Add(Me.Label9)
        Me.UiTabPage1.Controls.Add(Me.cmdPDelete)
        Me.UiTabPage1.Controls.Add(Me.txtNetto)
        Me.UiTabPage1.Controls.Add(Me.txtPID)
        Me.UiTabPage1.Controls.Add(Me.Label8)
        Me.UiTabPage1.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage1.Name = "UiTabPage1"
        Me.UiTabPage1.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage1.TabStop = True
        Me.UiTabPage1.Text = "Produkter"
        '
        'GridP
        '
        Me.GridP.Enabled = True
        Me.GridP.Location = New System.Drawing.Point(3, 3)
        Me.GridP.Name = "GridP"
        Me.GridP.OcxState = CType(resources.GetObject("GridP.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridP.Size = New System.Drawing.Size(534, 222)
        Me.GridP.TabIndex = 1
        '
        'UiTabPage2
        '
        Me.UiTabPage2.Controls.Add(Me.txtMLinkID)
        Me.UiTabPage2.Controls.Add(Me.GridM)
        Me.UiTabPage2.Controls.Add(Me.txtMID)
        Me.UiTabPage2.Controls.Add(Me.cmdMNew)
        Me.UiTabPage2.Controls.Add(Me.cmdMDelete)
        Me.UiTabPage2.Controls.Add(Me.cmdMEdit)
        Me.UiTabPage2.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage2.Name = "UiTabPage2"
        Me.UiTabPage2.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage2.TabStop = True
        Me.UiTabPage2.Text = "Materialer"
        '
        'GridM
        '
        Me.GridM.Enabled = True
        Me.GridM.Location = New System.Drawing.Point(3, 3)
        Me.GridM.Name = "GridM"
        Me.GridM.OcxState = CType(resources.GetObject("GridM.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridM.Size = New System.Drawing.Size(534, 248)
        Me.GridM.TabIndex = 7
        '
        'UiTabPage3
        '
        Me.UiTabPage3.Controls.Add(Me.Tenner)
        Me.UiTabPage3.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage3.Name = "UiTabPage3"
        Me.UiTabPage3.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage3.TabStop = True
        Me.UiTabPage3.Text = "Tannskjema"
        '
        'Tenner
        '
        Me.Tenner.Enabled = True
        Me.Tenner.Location = New System.Drawing.Point(3, 3)
        Me.Tenner.Name = "Tenner"
        Me.Tenner.OcxState = CType(resources.GetObject("Tenner.OcxState"), System.Windows.Forms.AxHost.State)
        Me.Tenner.Size = New System.Drawing.Size(565, 176)
        Me.Tenner.TabIndex = 1
        '
        'UiTabPage4
        '
        Me.UiTabPage4.Controls.Add(Me.txtFarge)
        Me.UiTabPage4.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage4.Name = "UiTabPage4"
        Me.UiTabPage4.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage4.TabStop = True
        Me.UiTabPage4.Text = "Farge"
        '
        'UiTabPage5
        '
        Me.UiTabPage5.Controls.Add(Me.txtKommentar)
        Me.UiTabPage5.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage5.Name = "UiTabPage5"
        Me.UiTabPage5.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage5.TabStop = True
        Me.UiTabPage5.Text = "Kommentar"
        '
        'UiTabPage6
        '
        Me.UiTabPage6.Controls.Add(Me.txtVedlegg)
        Me.UiTabPage6.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage6.Name = "UiTabPage6"
        Me.UiTabPage6.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage6.TabStop = True
        Me.UiTabPage6.Text = "Vedlegg"
        '
        'UiTabPage7
        '
        Me.UiTabPage7.Controls.Add(Me.cmdAPrint)
        Me.UiTabPage7.Controls.Add(Me.GridA)
        Me.UiTabPage7.Controls.Add(Me.txtAID)
        Me.UiTabPage7.Controls.Add(Me.cmdANew)
        Me.UiTabPage7.Controls.Add(Me.cmdADelete)
        Me.UiTabPage7.Controls.Add(Me.cmdAEdit)
        Me.UiTabPage7.Location = New System.Drawing.Point(1, 21)
        Me.UiTabPage7.Name = "UiTabPage7"
        Me.UiTabPage7.Size = New System.Drawing.Size(620, 259)
        Me.UiTabPage7.TabStop = True
        Me.UiTabPage7.Text = "Avvik"
        '
        'GridA
        '
        Me.GridA.Enabled = True
        Me.GridA.Location = New System.Drawing.Point(3, 3)
        Me.GridA.Name = "GridA"
        Me.GridA.OcxState = CType(resources.GetObject("GridA.OcxState"), System.Windows.Forms.AxHost.State)
        Me.GridA.Size = New System.Drawing.Size(534, 251)
        Me.GridA.TabIndex = 7
        '
        'txtFerdigTid
        '
        Me.txtFerdigTid.Location = New System.Drawing.Point(19, 553)
        Me.txtFerdigTid.Name = "txtFerdigTid"
        Me.txtFerdigTid.Size = New System.Drawing.Size(191, 20)
        Me.txtFerdigTid.TabIndex = 23
        Me.txtFerdigTid.Visible = False
        '
        '_frm_Nota_Toolbars_Dock_Area_Left
        '
        Me._frm_Nota_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Nota_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Nota_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Nota_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Nota_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 26)
        Me._frm_Nota_Toolbars_Dock_Area_Left.Name = "_frm_Nota_Toolbars_Dock_Area_Left"
        Me._frm_Nota_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 620)
        Me._frm_Nota_Toolbars_Dock_Area_Left.ToolbarsManager = Me.TBar
        '
        'TBar
        '
        Me.TBar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.TBar.DesignerFlags = 1
        Me.TBar.DockWithinContainer = Me
        Me.TBar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.TBar.MdiMergeable = False
        Me.TBar.ShowFullMenusDelay = 0
        Me.TBar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.OfficeXP
        Toolbar.DockedColumn = 0
        Toolbar.DockedRow = 0
        Toolbar.FloatingLocation = New System.Drawing.Point(303, 341)
        Toolbar.FloatingSize = New System.Drawing.Size(236, 26)
        Toolbar.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {_Preview_Toolbar_Tool, _Print_Toolbar_Tool, _Frm_Nota_Toolbar_Tool, _Standard_Toolbar_Tool, ButtonTool1, ButtonTool2})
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
        Me.TBar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {Toolbar})
        Appearance1.Image = CType(resources.GetObject("Appearance1.Image"), Object)
        PreviewTool.SharedProps.AppearancesLarge.Appearance = Appearance1
        Appearance2.Image = CType(resources.GetObject("Appearance2.Image"), Object)
        PreviewTool.SharedProps.AppearancesSmall.Appearance = Appearance2
        PreviewTool.SharedProps.Caption = "Forhåndsvisning"
        PreviewTool.SharedProps.Category = "Menu"
        Appearance3.Image = CType(resources.GetObject("Appearance3.Image"), Object)
        PrintTool.SharedProps.AppearancesLarge.Appearance = Appearance3
        Appearance4.Image = CType(resources.GetObject("Appearance4.Image"), Object)
        PrintTool.SharedProps.AppearancesSmall.Appearance = Appearance4
        PrintTool.SharedProps.Caption = "Skriv ut"
        PrintTool.SharedProps.Category = "Menu"
        StandardTool.SharedProps.Caption = "Standard"
        StandardTool.SharedProps.Category = "Menu"
        StandardTool.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        StandardTool.SharedProps.ToolTipText = "Sett som StandardOrdre"
        ButtonTool3.SharedProps.Caption = "Lukk"
        ButtonTool3.SharedProps.Category = "Menu"
        ButtonTool3.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool4.SharedProps.Caption = "Avbryt"
        ButtonTool4.SharedProps.Category = "Menu"
        ButtonTool4.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        ButtonTool5.SharedProps.Caption = "Arbeidskort"
        ButtonTool5.SharedProps.Category = "Menu"
        ButtonTool5.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageOnlyOnToolbars
        Me.TBar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PreviewTool, PrintTool, StandardTool, ButtonTool3, ButtonTool4, ButtonTool5})
        '
        '_frm_Nota_Toolbars_Dock_Area_Right
        '
        Me._frm_Nota_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Nota_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Nota_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Nota_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Nota_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(730, 26)
        Me._frm_Nota_Toolbars_Dock_Area_Right.Name = "_frm_Nota_Toolbars_Dock_Area_Right"
        Me._frm_Nota_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 620)
        Me._frm_Nota_Toolbars_Dock_Area_Right.ToolbarsManager = Me.TBar
        '
        '_frm_Nota_Toolbars_Dock_Area_Top
        '
        Me._frm_Nota_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Nota_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Nota_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Nota_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Nota_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Nota_Toolbars_Dock_Area_Top.Name = "_frm_Nota_Toolbars_Dock_Area_Top"
        Me._frm_Nota_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(730, 26)
        Me._frm_Nota_Toolbars_Dock_Area_Top.ToolbarsManager = Me.TBar
        '
        '_frm_Nota_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 646)
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.Name = "_frm_Nota_Toolbars_Dock_Area_Bottom"
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(730, 0)
        Me._frm_Nota_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.TBar
        '
        'frm_Nota
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(730, 646)
        Me.Controls.Add(Me.frm_Nota_Fill_Panel)
        Me.Controls.Add(Me._frm_Nota_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Nota_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Nota_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Nota_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm_Nota"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ordre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.GridPas, System.ComponentModel.ISupportInitialize).EndInit()
        Me.frm_Nota_Fill_Panel.ResumeLayout(False)
        Me.frm_Nota_Fill_Panel.PerformLayout()
        CType(Me.UiTab2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab2.ResumeLayout(False)
        Me.UiTabPage8.ResumeLayout(False)
        Me.UiTabPage8.PerformLayout()
        Me.UiTabPage9.ResumeLayout(False)
        Me.UiTabPage9.PerformLayout()
        Me.UiTabPage10.ResumeLayout(False)
        Me.UiTabPage10.PerformLayout()
        CType(Me.UiTab1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTab1.ResumeLayout(False)
        Me.UiTabPage1.ResumeLayout(False)
        Me.UiTabPage1.PerformLayout()
        CType(Me.GridP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage2.ResumeLayout(False)
        Me.UiTabPage2.PerformLayout()
        CType(Me.GridM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage3.ResumeLayout(False)
        CType(Me.Tenner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiTabPage4.ResumeLayout(False)
        Me.UiTabPage4.PerformLayout()
        Me.UiTabPage5.ResumeLayout(False)
        Me.UiTabPage5.PerformLayout()
        Me.UiTabPage6.ResumeLayout(False)
        Me.UiTabPage6.PerformLayout()
        Me.UiTabPage7.ResumeLayout(False)
        Me.UiTabPage7.PerformLayout()
        CType(Me.GridA, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
