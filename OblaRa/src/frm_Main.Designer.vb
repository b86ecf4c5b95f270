Partial Class frm_Main
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Friend WithEvents _frm_Main_Toolbars_Dock_Area_Left As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Main_Toolbars_Dock_Area_Right As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Main_Toolbars_Dock_Area_Top As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents _frm_Main_Toolbars_Dock_Area_Bottom As Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
    Friend WithEvents iToolbar As Infragistics.Win.UltraWinToolbars.UltraToolbarsManager
    Friend WithEvents imgListLarge As System.Windows.Forms.ImageList
    Friend WithEvents imgListSmall As System.Windows.Forms.ImageList
    Friend WithEvents MainConnection As System.Windows.Forms.BindingSource
    Friend WithEvents PanelManager As Janus.Windows.UI.Dock.UIPanelManager
    Friend WithEvents uiPanel_Tannleger As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents dKunderContainer As Janus.Windows.UI.Dock.UIPanelInnerContainer
    Friend WithEvents MdiManager As Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager
    Friend WithEvents txtID As System.Windows.Forms.TextBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Tannleger As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents dKunder As Janus.Windows.UI.Dock.UIPanel
    Friend WithEvents kGrid As Janus.Windows.GridEX.GridEX
    Friend WithEvents UiStatusBar As Janus.Windows.UI.StatusBar.UIStatusBar
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cboBrukere As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cboKundeGrp As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdNyNota As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdNyTannlege As System.Windows.Forms.ToolStripButton
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents CMDialog As AxMSComDlg.AxCommonDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ButtonTool1 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tannleger")
        Dim ButtonTool7 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pasienter")
        Dim ButtonTool10 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produkter")
        Dim ButtonTool14 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Materialer")
        Dim ButtonTool17 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Timebok")
        Dim ButtonTool35 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Batch")
        Dim ButtonTool42 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NyOrdre")
        Dim ButtonTool1416961682 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Notaoversikt")
        Dim ButtonTool791731248 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Samlefaktura")
        Dim ButtonTool1838996094 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Innbetaling")
        Dim ButtonTool1838996093 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundekonto2")
        Dim ControlContainerTool1 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Settbruker")
        Dim ButtonTool2 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TestButton")
        Dim ButtonTool1270215431 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tannlege")
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim GridEXLayout1 As Janus.Windows.GridEX.GridEXLayout = New Janus.Windows.GridEX.GridEXLayout
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm_Main))
        Dim UiStatusBarPanel1 As Janus.Windows.UI.StatusBar.UIStatusBarPanel = New Janus.Windows.UI.StatusBar.UIStatusBarPanel
        Dim UltraToolbar1 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Menu")
        Dim PopupMenuTool1 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Fil")
        Dim PopupMenuTool5 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Innstillinger")
        Dim PopupMenuTool6 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Rapporter")
        Dim PopupMenuTool7 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Regnskap")
        Dim PopupMenuTool8 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ordre - Fakturering")
        Dim UltraToolbar2 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Buttons")
        Dim UltraToolbar3 As Infragistics.Win.UltraWinToolbars.UltraToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbar("Status")
        Dim PopupMenuTool9 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Fil")
        Dim ButtonTool3 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avslutt")
        Dim ButtonTool4 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Om")
        Dim ButtonTool5 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lisens")
        Dim PopupMenuTool10 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Arkiv")
        Dim ButtonTool6 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Hent tannlege")
        Dim ButtonTool8 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("NyOrdre")
        Dim ButtonTool9 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Notaoversikt")
        Dim ButtonTool11 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tannleger")
        Dim ButtonTool12 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produkter")
        Dim ButtonTool13 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Pasienter")
        Dim ButtonTool15 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Faktura")
        Dim ButtonTool16 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Materialer")
        Dim ButtonTool18 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Batch-bok")
        Dim ButtonTool19 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Timebok")
        Dim PopupMenuTool11 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Rapporter")
        Dim PopupMenuTool12 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Avvik")
        Dim ButtonTool20 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundeliste")
        Dim ButtonTool22 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prisliste")
        Dim ButtonTool23 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Innbetaling")
        Dim ButtonTool25 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik statistikk")
        Dim ButtonTool26 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avslutt")
        Dim PopupMenuTool13 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Innstillinger")
        Dim ButtonTool27 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Firmakort")
        Dim ButtonTool28 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Materialgrupper")
        Dim ButtonTool29 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fargekoder")
        Dim ButtonTool30 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prosedyrer")
        Dim ButtonTool31 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avdelinger")
        Dim ButtonTool32 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avviksbeskrivelser")
        Dim ButtonTool33 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvikstyper")
        Dim ButtonTool34 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standardregistre")
        Dim ButtonTool36 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Brukere")
        Dim ButtonTool37 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skrivere")
        Dim ButtonTool38 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Firmakort")
        Dim ButtonTool39 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Varegrupper")
        Dim ButtonTool40 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Materialgrupper")
        Dim ButtonTool41 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fargekoder")
        Dim ButtonTool43 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avviksbeskrivelser")
        Dim ButtonTool44 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvikstyper")
        Dim ButtonTool45 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Samlefaktura")
        Dim ButtonTool46 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundeliste")
        Dim ButtonTool47 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturalogg")
        Dim ButtonTool48 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("ByttBruker")
        Dim ButtonTool49 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Bytt passord")
        Dim ButtonTool50 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Tannlege")
        Dim ButtonTool51 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Om")
        Dim ButtonTool52 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturert pr. kunde i perioden")
        Dim ButtonTool53 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nota pr. kunde i perioden")
        Dim ButtonTool54 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Saldo")
        Dim ButtonTool55 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Utestående")
        Dim ButtonTool56 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avdelinger")
        Dim ButtonTool58 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Notaer levert i perioden")
        Dim ButtonTool59 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Lisens")
        Dim ButtonTool60 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Arbeid pr. ansatt i perioden")
        Dim ControlContainerTool2 As Infragistics.Win.UltraWinToolbars.ControlContainerTool = New Infragistics.Win.UltraWinToolbars.ControlContainerTool("Settbruker")
        Dim ButtonTool61 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Journalutskrift")
        Dim PopupMenuTool14 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Avvik")
        Dim ButtonTool62 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Avdeling")
        Dim ButtonTool63 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Ansatt")
        Dim ButtonTool64 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Kunde")
        Dim ButtonTool65 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kunder pr. Avvik")
        Dim ButtonTool66 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Ansatt")
        Dim ButtonTool67 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Avdeling")
        Dim ButtonTool68 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Avvik pr. Kunde")
        Dim ButtonTool69 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kunder pr. Avvik")
        Dim ButtonTool70 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prisliste")
        Dim ButtonTool71 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Brukere")
        Dim ButtonTool72 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Batch")
        Dim ButtonTool73 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Skrivere")
        Dim PopupMenuTool15 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Ordre - Fakturering")
        Dim ButtonTool74 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Arbeid pr. ansatt i perioden")
        Dim ButtonTool75 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Notaer levert i perioden")
        Dim ButtonTool76 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Nota pr. kunde i perioden")
        Dim ButtonTool77 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produktstatistikk")
        Dim PopupMenuTool16 As Infragistics.Win.UltraWinToolbars.PopupMenuTool = New Infragistics.Win.UltraWinToolbars.PopupMenuTool("Regnskap")
        Dim ButtonTool78 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundekonto")
        Dim ButtonTool79 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Journalutskrift")
        Dim ButtonTool80 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Saldo")
        Dim ButtonTool81 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturaliste")
        Dim ButtonTool82 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Omsetningsskjema")
        Dim ButtonTool83 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VisOcrinnlesninger")
        Dim ButtonTool84 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Innbetaling")
        Dim ButtonTool85 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Omsetningsskjema")
        Dim ButtonTool86 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("VisOcrinnlesninger")
        Dim ButtonTool87 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundekonto")
        Dim ButtonTool88 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Fakturaliste")
        Dim ButtonTool89 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Kundekonto2")
        Dim ButtonTool90 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Prosedyrer")
        Dim ButtonTool91 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Produktstatistikk")
        Dim ButtonTool92 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("TestButton")
        Dim ButtonTool93 As Infragistics.Win.UltraWinToolbars.ButtonTool = New Infragistics.Win.UltraWinToolbars.ButtonTool("Standardregistre")
        Me.cboBrukere = New Janus.Windows.EditControls.UIComboBox
        Me.iToolbar = New Infragistics.Win.UltraWinToolbars.UltraToolbarsManager(Me.components)
        Me._frm_Main_Toolbars_Dock_Area_Left = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Main_Toolbars_Dock_Area_Right = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Main_Toolbars_Dock_Area_Top = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me._frm_Main_Toolbars_Dock_Area_Bottom = New Infragistics.Win.UltraWinToolbars.UltraToolbarsDockArea
        Me.imgListLarge = New System.Windows.Forms.ImageList(Me.components)
        Me.imgListSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.PanelManager = New Janus.Windows.UI.Dock.UIPanelManager(Me.components)
        Me.dKunder = New Janus.Windows.UI.Dock.UIPanel
        Me.dKunderContainer = New Janus.Windows.UI.Dock.UIPanelInnerContainer
        Me.kGrid = New Janus.Windows.GridEX.GridEX
        Me.UiGroupBox1 = New Janus.Windows.EditControls.UIGroupBox
        Me.cboKundeGrp = New Janus.Windows.EditControls.UIComboBox
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdNyNota = New System.Windows.Forms.ToolStripButton
        Me.cmdNyTannlege = New System.Windows.Forms.ToolStripButton
        Me.txtID = New System.Windows.Forms.TextBox
        Me.MdiManager = New Infragistics.Win.UltraWinTabbedMdi.UltraTabbedMdiManager(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CMDialog = New AxMSComDlg.AxCommonDialog
        Me.UiStatusBar = New Janus.Windows.UI.StatusBar.UIStatusBar
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.iToolbar, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PanelManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dKunder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dKunder.SuspendLayout()
        Me.dKunderContainer.SuspendLayout()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UiGroupBox1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        CType(Me.MdiManager, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CMDialog, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cboBrukere
        '
        Me.cboBrukere.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboBrukere.Location = New System.Drawing.Point(565, 106)
        Me.cboBrukere.Name = "cboBrukere"
        Me.cboBrukere.Size = New System.Drawing.Size(193, 20)
        Me.cboBrukere.TabIndex = 37
        Me.cboBrukere.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'iToolbar
        '
        Me.iToolbar.AlwaysShowMenusExpanded = Infragistics.Win.DefaultableBoolean.[True]
        Me.iToolbar.DesignerFlags = 1
        Me.iToolbar.DockWithinContainer = Me
        Me.iToolbar.DockWithinContainerBaseType = GetType(System.Windows.Forms.Form)
        Me.iToolbar.LockToolbars = True
        Me.iToolbar.ShowFullMenusDelay = 0
        Me.iToolbar.Style = Infragistics.Win.UltraWinToolbars.ToolbarStyle.Office2003
        UltraToolbar1.DockedColumn = 0
        UltraToolbar1.DockedRow = 0
        UltraToolbar1.FloatingLocation = New System.Drawing.Point(351, 255)
        UltraToolbar1.FloatingSize = New System.Drawing.Size(130, 43)
        UltraToolbar1.IsMainMenuBar = True
        UltraToolbar1.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool1, PopupMenuTool5, PopupMenuTool6, PopupMenuTool7, PopupMenuTool8})
        UltraToolbar1.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
        UltraToolbar1.ShowInToolbarList = False
        UltraToolbar1.Text = "Menu"
        UltraToolbar2.DockedColumn = 0
        UltraToolbar2.DockedRow = 1
        ButtonTool42.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.Control = Me.cboBrukere
        ControlContainerTool1.InstanceProps.IsFirstInGroup = True
        ControlContainerTool1.InstanceProps.Width = 195
        UltraToolbar2.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1, ButtonTool7, ButtonTool10, ButtonTool14, ButtonTool17, ButtonTool35, ButtonTool42, ButtonTool1416961682, ButtonTool791731248, ButtonTool1838996094, ButtonTool1838996093, ControlContainerTool1, ButtonTool2})
        UltraToolbar2.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar2.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar2.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
        UltraToolbar2.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar2.ShowInToolbarList = False
        UltraToolbar2.Text = "Buttons"
        UltraToolbar3.DockedColumn = 0
        UltraToolbar3.DockedRow = 2
        UltraToolbar3.FloatingLocation = New System.Drawing.Point(900, 357)
        UltraToolbar3.FloatingSize = New System.Drawing.Size(100, 22)
        ButtonTool1270215431.InstanceProps.PreferredSizeOnRibbon = Infragistics.Win.UltraWinToolbars.RibbonToolSize.Large
        UltraToolbar3.NonInheritedTools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool1270215431})
        UltraToolbar3.Settings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar3.Settings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        UltraToolbar3.Settings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar3.Settings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
        UltraToolbar3.Settings.ToolDisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        UltraToolbar3.Settings.UseLargeImages = Infragistics.Win.DefaultableBoolean.[True]
        UltraToolbar3.ShowInToolbarList = False
        UltraToolbar3.Text = "Status"
        Me.iToolbar.Toolbars.AddRange(New Infragistics.Win.UltraWinToolbars.UltraToolbar() {UltraToolbar1, UltraToolbar2, UltraToolbar3})
        Me.iToolbar.ToolbarSettings.AllowCustomize = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.AllowDockBottom = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.AllowDockLeft = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.AllowDockRight = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.AllowDockTop = Infragistics.Win.DefaultableBoolean.[True]
        Me.iToolbar.ToolbarSettings.AllowFloating = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.AllowHiding = Infragistics.Win.DefaultableBoolean.[False]
        Me.iToolbar.ToolbarSettings.FillEntireRow = Infragistics.Win.DefaultableBoolean.[True]
        Me.iToolbar.ToolbarSettings.GrabHandleStyle = Infragistics.Win.UltraWinToolbars.GrabHandleStyle.[Off]
        PopupMenuTool9.SharedProps.Caption = "&Fil"
        PopupMenuTool9.SharedProps.Category = "Menu"
        ButtonTool4.InstanceProps.IsFirstInGroup = True
        PopupMenuTool9.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool3, ButtonTool4, ButtonTool5})
        PopupMenuTool10.SharedProps.Caption = "&Arkiv"
        PopupMenuTool10.SharedProps.Category = "Menu"
        ButtonTool6.SharedProps.Caption = "&Hent kunde"
        ButtonTool6.SharedProps.Category = "Menu"
        ButtonTool8.SharedProps.Caption = "Ny ordre"
        ButtonTool8.SharedProps.Category = "Buttons"
        ButtonTool9.SharedProps.Caption = "Ordreoversikt"
        ButtonTool9.SharedProps.Category = "Buttons"
        ButtonTool11.SharedProps.Caption = "Kunder"
        ButtonTool11.SharedProps.Category = "Buttons"
        ButtonTool12.SharedProps.Caption = "Produkter"
        ButtonTool12.SharedProps.Category = "Buttons"
        ButtonTool13.SharedProps.Caption = "Pasienter"
        ButtonTool13.SharedProps.Category = "Buttons"
        ButtonTool15.SharedProps.Caption = "Faktura"
        ButtonTool15.SharedProps.Category = "Buttons"
        ButtonTool16.SharedProps.Caption = "Materialer"
        ButtonTool16.SharedProps.Category = "Buttons"
        ButtonTool18.SharedProps.Caption = "Batch-bok"
        ButtonTool18.SharedProps.Category = "Buttons"
        ButtonTool19.SharedProps.Caption = "Timebok"
        ButtonTool19.SharedProps.Category = "Buttons"
        PopupMenuTool11.SharedProps.Caption = "&Rapporter"
        PopupMenuTool11.SharedProps.Category = "Menu_Rapport"
        ButtonTool20.InstanceProps.IsFirstInGroup = True
        PopupMenuTool11.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool12, ButtonTool20, ButtonTool22})
        ButtonTool23.SharedProps.Caption = "Innbetaling"
        ButtonTool23.SharedProps.Category = "Buttons"
        ButtonTool23.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlI
        ButtonTool25.SharedProps.Caption = "Avvik statistikk"
        ButtonTool25.SharedProps.Category = "Menu_Rapport"
        ButtonTool26.SharedProps.Caption = "&Avslutt"
        ButtonTool26.SharedProps.Category = "Menu"
        ButtonTool26.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        PopupMenuTool13.SharedProps.Caption = "&Innstillinger"
        PopupMenuTool13.SharedProps.Category = "Menu"
        ButtonTool36.InstanceProps.IsFirstInGroup = True
        PopupMenuTool13.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool27, ButtonTool28, ButtonTool29, ButtonTool30, ButtonTool31, ButtonTool32, ButtonTool33, ButtonTool34, ButtonTool36, ButtonTool37})
        ButtonTool38.SharedProps.Caption = "Firmakort"
        ButtonTool38.SharedProps.Category = "Menu"
        ButtonTool39.SharedProps.Caption = "Varegrupper"
        ButtonTool39.SharedProps.Category = "Menu"
        ButtonTool40.SharedProps.Caption = "Materialgrupper"
        ButtonTool40.SharedProps.Category = "Menu"
        ButtonTool41.SharedProps.Caption = "Fargekoder"
        ButtonTool41.SharedProps.Category = "Menu"
        ButtonTool43.SharedProps.Caption = "Avviksbeskrivelser"
        ButtonTool43.SharedProps.Category = "Menu"
        ButtonTool43.SharedProps.Visible = False
        ButtonTool44.SharedProps.Caption = "Avvikstyper"
        ButtonTool44.SharedProps.Category = "Menu"
        ButtonTool45.SharedProps.Caption = "Faktura"
        ButtonTool45.SharedProps.Category = "Buttons"
        ButtonTool46.SharedProps.Caption = "Kundeliste"
        ButtonTool46.SharedProps.Category = "Menu"
        ButtonTool47.SharedProps.Caption = "Fakturalogg"
        ButtonTool47.SharedProps.Category = "Menu"
        ButtonTool48.SharedProps.Caption = "Bytt Bruker"
        ButtonTool48.SharedProps.Category = "Menu"
        ButtonTool48.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool49.SharedProps.Caption = "Bytt passord"
        ButtonTool49.SharedProps.Category = "Menu"
        Appearance1.FontData.BoldAsString = "True"
        ButtonTool50.SharedProps.AppearancesSmall.Appearance = Appearance1
        Appearance2.ForeColor = System.Drawing.Color.Blue
        ButtonTool50.SharedProps.AppearancesSmall.AppearanceOnToolbar = Appearance2
        ButtonTool50.SharedProps.Category = "StatusMenu"
        ButtonTool50.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.ImageAndText
        ButtonTool50.SharedProps.ShowInCustomizer = False
        ButtonTool51.SharedProps.Caption = "Om"
        ButtonTool51.SharedProps.Category = "Menu"
        ButtonTool52.SharedProps.Caption = "Fakturert pr. kunde i perioden"
        ButtonTool52.SharedProps.Category = "Menu"
        ButtonTool53.SharedProps.Caption = "Ordrer pr. kunde i perioden"
        ButtonTool53.SharedProps.Category = "Menu"
        ButtonTool54.SharedProps.Caption = "Saldoliste"
        ButtonTool54.SharedProps.Category = "Menu"
        ButtonTool55.SharedProps.Caption = "&Utestående"
        ButtonTool55.SharedProps.Category = "Menu"
        ButtonTool56.SharedProps.Caption = "Avdelinger"
        ButtonTool56.SharedProps.Category = "Menu"
        ButtonTool58.SharedProps.Caption = "Ordrer levert i perioden"
        ButtonTool58.SharedProps.Category = "Menu"
        ButtonTool59.SharedProps.Caption = "Lisens"
        ButtonTool59.SharedProps.Category = "Menu"
        ButtonTool59.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.TextOnlyAlways
        ButtonTool60.SharedProps.Caption = "Arbeid pr. ansatt i perioden"
        ButtonTool60.SharedProps.Category = "Menu"
        ControlContainerTool2.Control = Me.cboBrukere
        ControlContainerTool2.SharedProps.Caption = "Settbruker"
        ControlContainerTool2.SharedProps.Category = "Menu"
        ControlContainerTool2.SharedProps.DisplayStyle = Infragistics.Win.UltraWinToolbars.ToolDisplayStyle.DefaultForToolType
        ControlContainerTool2.SharedProps.Width = 195
        ButtonTool61.SharedProps.Caption = "Kontoutskrift"
        ButtonTool61.SharedProps.Category = "Menu"
        PopupMenuTool14.SharedProps.Caption = "Avvik"
        PopupMenuTool14.SharedProps.Category = "Menu"
        PopupMenuTool14.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool62, ButtonTool63, ButtonTool64, ButtonTool65})
        ButtonTool66.SharedProps.Caption = "Avvik pr. Ansatt"
        ButtonTool66.SharedProps.Category = "Menu"
        ButtonTool67.SharedProps.Caption = "Avvik pr. Avdeling"
        ButtonTool67.SharedProps.Category = "Menu"
        ButtonTool68.SharedProps.Caption = "Avvik pr. Kunde"
        ButtonTool68.SharedProps.Category = "Menu"
        ButtonTool69.SharedProps.Caption = "Kunder pr. Avvik"
        ButtonTool69.SharedProps.Category = "Menu"
        ButtonTool70.SharedProps.Caption = "Prisliste"
        ButtonTool70.SharedProps.Category = "Menu"
        Appearance3.Image = resources.GetObject("Appearance3.Image")
        ButtonTool71.SharedProps.AppearancesSmall.Appearance = Appearance3
        ButtonTool71.SharedProps.Caption = "Brukere"
        ButtonTool71.SharedProps.Category = "Menu"
        ButtonTool72.SharedProps.Caption = "Batch"
        ButtonTool72.SharedProps.Category = "Menu"
        Appearance4.Image = resources.GetObject("Appearance4.Image")
        ButtonTool73.SharedProps.AppearancesSmall.Appearance = Appearance4
        ButtonTool73.SharedProps.Caption = "Skrivere"
        ButtonTool73.SharedProps.Category = "Menu"
        PopupMenuTool15.SharedProps.Caption = "&Ordre"
        PopupMenuTool15.SharedProps.Category = "Menu"
        PopupMenuTool15.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool74, ButtonTool75, ButtonTool76, ButtonTool77})
        PopupMenuTool16.SharedProps.Caption = "Regnskap"
        PopupMenuTool16.SharedProps.Category = "Menu"
        PopupMenuTool16.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {ButtonTool78, ButtonTool79, ButtonTool80, ButtonTool81, ButtonTool82, ButtonTool83, ButtonTool84})
        ButtonTool85.SharedProps.Caption = "Omsetningsskjema"
        ButtonTool85.SharedProps.Category = "Menu"
        ButtonTool85.SharedProps.Shortcut = System.Windows.Forms.Shortcut.CtrlO
        ButtonTool86.SharedProps.Caption = "Vis Ocr innlesninger"
        ButtonTool86.SharedProps.Category = "Menu"
        ButtonTool87.SharedProps.Caption = "Kundekonto"
        ButtonTool87.SharedProps.Category = "Menu"
        ButtonTool88.SharedProps.Caption = "&Fakturaliste"
        ButtonTool88.SharedProps.Category = "Menu"
        ButtonTool89.SharedProps.Caption = "Kundekonto"
        ButtonTool89.SharedProps.Category = "Menu"
        ButtonTool90.SharedProps.Caption = "Prosedyrer"
        ButtonTool90.SharedProps.Category = "Menu"
        ButtonTool91.SharedProps.Caption = "Produktstatistikk"
        ButtonTool91.SharedProps.Category = "Menu"
        ButtonTool92.SharedProps.Caption = "TestButton"
        ButtonTool92.SharedProps.Category = "Buttons"
        ButtonTool93.SharedProps.Caption = "Standard registre"
        ButtonTool93.SharedProps.Category = "Menu"
        Me.iToolbar.Tools.AddRange(New Infragistics.Win.UltraWinToolbars.ToolBase() {PopupMenuTool9, PopupMenuTool10, ButtonTool6, ButtonTool8, ButtonTool9, ButtonTool11, ButtonTool12, ButtonTool13, ButtonTool15, ButtonTool16, ButtonTool18, ButtonTool19, PopupMenuTool11, ButtonTool23, ButtonTool25, ButtonTool26, PopupMenuTool13, ButtonTool38, ButtonTool39, ButtonTool40, ButtonTool41, ButtonTool43, ButtonTool44, ButtonTool45, ButtonTool46, ButtonTool47, ButtonTool48, ButtonTool49, ButtonTool50, ButtonTool51, ButtonTool52, ButtonTool53, ButtonTool54, ButtonTool55, ButtonTool56, ButtonTool58, ButtonTool59, ButtonTool60, ControlContainerTool2, ButtonTool61, PopupMenuTool14, ButtonTool66, ButtonTool67, ButtonTool68, ButtonTool69, ButtonTool70, ButtonTool71, ButtonTool72, ButtonTool73, PopupMenuTool15, PopupMenuTool16, ButtonTool85, ButtonTool86, ButtonTool87, ButtonTool88, ButtonTool89, ButtonTool90, ButtonTool91, ButtonTool92, ButtonTool93})
        '
        '_frm_Main_Toolbars_Dock_Area_Left
        '
        Me._frm_Main_Toolbars_Dock_Area_Left.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Main_Toolbars_Dock_Area_Left.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Main_Toolbars_Dock_Area_Left.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Left
        Me._frm_Main_Toolbars_Dock_Area_Left.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Main_Toolbars_Dock_Area_Left.Location = New System.Drawing.Point(0, 101)
        Me._frm_Main_Toolbars_Dock_Area_Left.Name = "_frm_Main_Toolbars_Dock_Area_Left"
        Me._frm_Main_Toolbars_Dock_Area_Left.Size = New System.Drawing.Size(0, 333)
        Me._frm_Main_Toolbars_Dock_Area_Left.ToolbarsManager = Me.iToolbar
        '
        '_frm_Main_Toolbars_Dock_Area_Right
        '
        Me._frm_Main_Toolbars_Dock_Area_Right.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Main_Toolbars_Dock_Area_Right.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Main_Toolbars_Dock_Area_Right.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Right
        Me._frm_Main_Toolbars_Dock_Area_Right.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Main_Toolbars_Dock_Area_Right.Location = New System.Drawing.Point(1156, 101)
        Me._frm_Main_Toolbars_Dock_Area_Right.Name = "_frm_Main_Toolbars_Dock_Area_Right"
        Me._frm_Main_Toolbars_Dock_Area_Right.Size = New System.Drawing.Size(0, 333)
        Me._frm_Main_Toolbars_Dock_Area_Right.ToolbarsManager = Me.iToolbar
        '
        '_frm_Main_Toolbars_Dock_Area_Top
        '
        Me._frm_Main_Toolbars_Dock_Area_Top.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Main_Toolbars_Dock_Area_Top.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Main_Toolbars_Dock_Area_Top.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Top
        Me._frm_Main_Toolbars_Dock_Area_Top.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Main_Toolbars_Dock_Area_Top.Location = New System.Drawing.Point(0, 0)
        Me._frm_Main_Toolbars_Dock_Area_Top.Name = "_frm_Main_Toolbars_Dock_Area_Top"
        Me._frm_Main_Toolbars_Dock_Area_Top.Size = New System.Drawing.Size(1156, 101)
        Me._frm_Main_Toolbars_Dock_Area_Top.ToolbarsManager = Me.iToolbar
        '
        '_frm_Main_Toolbars_Dock_Area_Bottom
        '
        Me._frm_Main_Toolbars_Dock_Area_Bottom.AccessibleRole = System.Windows.Forms.AccessibleRole.Grouping
        Me._frm_Main_Toolbars_Dock_Area_Bottom.BackColor = System.Drawing.SystemColors.Control
        Me._frm_Main_Toolbars_Dock_Area_Bottom.DockedPosition = Infragistics.Win.UltraWinToolbars.DockedPosition.Bottom
        Me._frm_Main_Toolbars_Dock_Area_Bottom.ForeColor = System.Drawing.SystemColors.ControlText
        Me._frm_Main_Toolbars_Dock_Area_Bottom.Location = New System.Drawing.Point(0, 434)
        Me._frm_Main_Toolbars_Dock_Area_Bottom.Name = "_frm_Main_Toolbars_Dock_Area_Bottom"
        Me._frm_Main_Toolbars_Dock_Area_Bottom.Size = New System.Drawing.Size(1156, 0)
        Me._frm_Main_Toolbars_Dock_Area_Bottom.ToolbarsManager = Me.iToolbar
        '
        'imgListLarge
        '
        Me.imgListLarge.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgListLarge.ImageSize = New System.Drawing.Size(32, 32)
        Me.imgListLarge.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgListSmall
        '
        Me.imgListSmall.ColorDepth = System.Windows.Forms.ColorDepth.Depth16Bit
        Me.imgListSmall.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgListSmall.TransparentColor = System.Drawing.Color.Transparent
        '
        'PanelManager
        '
        Me.PanelManager.ContainerControl = Me
        Me.PanelManager.DefaultPanelSettings.CaptionDoubleClickAction = Janus.Windows.UI.Dock.CaptionDoubleClickAction.Hide
        Me.PanelManager.DefaultPanelSettings.CloseButtonVisible = False
        Me.PanelManager.DefaultTabGroupStyle = Janus.Windows.UI.Dock.TabGroupStyle.Office2003
        Me.PanelManager.SplitterSize = 0
        Me.PanelManager.TabbedMdiSettings.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        Me.dKunder.Id = New System.Guid("fe86a51d-9f09-40b9-85e8-69049d215dfc")
        Me.PanelManager.Panels.Add(Me.dKunder)
        Me.PanelManager.BeginPanelInfo()
        Me.PanelManager.AddDockPanelInfo(New System.Guid("fe86a51d-9f09-40b9-85e8-69049d215dfc"), Janus.Windows.UI.Dock.PanelDockStyle.Left, New System.Drawing.Size(200, 304), True)
        Me.PanelManager.AddFloatingPanelInfo(New System.Guid("c2ef7817-4048-46a3-ae9d-bff05fdd00be"), New System.Drawing.Point(66, 87), New System.Drawing.Size(200, 200), False)
        Me.PanelManager.AddFloatingPanelInfo(New System.Guid("fe86a51d-9f09-40b9-85e8-69049d215dfc"), New System.Drawing.Point(-1, -1), New System.Drawing.Size(-1, -1), False)
        Me.PanelManager.EndPanelInfo()
        '
        'dKunder
        '
        Me.dKunder.AllowResize = Janus.Windows.UI.InheritableBoolean.[False]
        Me.dKunder.CaptionVisible = Janus.Windows.UI.InheritableBoolean.[False]
        Me.dKunder.InnerContainer = Me.dKunderContainer
        Me.dKunder.Location = New System.Drawing.Point(3, 104)
        Me.dKunder.Name = "dKunder"
        Me.dKunder.Size = New System.Drawing.Size(200, 304)
        Me.dKunder.TabIndex = 4
        Me.dKunder.TabStop = False
        Me.dKunder.Text = "Kunder"
        '
        'dKunderContainer
        '
        Me.dKunderContainer.Controls.Add(Me.kGrid)
        Me.dKunderContainer.Controls.Add(Me.UiGroupBox1)
        Me.dKunderContainer.Controls.Add(Me.txtID)
        Me.dKunderContainer.Location = New System.Drawing.Point(1, 1)
        Me.dKunderContainer.Name = "dKunderContainer"
        Me.dKunderContainer.Size = New System.Drawing.Size(198, 302)
        Me.dKunderContainer.TabIndex = 0
        '
        'kGrid
        '
        Me.kGrid.AllowCardSizing = False
        Me.kGrid.AllowEdit = Janus.Windows.GridEX.InheritableBoolean.[False]
        Me.kGrid.ColumnAutoResize = True
        Me.kGrid.ColumnAutoSizeMode = Janus.Windows.GridEX.ColumnAutoSizeMode.AllCells
        Me.kGrid.ColumnHeaders = Janus.Windows.GridEX.InheritableBoolean.[False]
        GridEXLayout1.LayoutString = resources.GetString("kGrid_DesignTimeLayout.LayoutString")
        Me.kGrid.DesignTimeLayout = GridEXLayout1
        Me.kGrid.FilterMode = Janus.Windows.GridEX.FilterMode.Automatic
        Me.kGrid.GroupByBoxVisible = False
        Me.kGrid.Location = New System.Drawing.Point(3, 172)
        Me.kGrid.Name = "kGrid"
        Me.kGrid.Size = New System.Drawing.Size(192, 130)
        Me.kGrid.TabIndex = 5
        Me.kGrid.VisualStyle = Janus.Windows.GridEX.VisualStyle.Office2003
        '
        'UiGroupBox1
        '
        Me.UiGroupBox1.BackgroundStyle = Janus.Windows.EditControls.BackgroundStyle.Panel
        Me.UiGroupBox1.Controls.Add(Me.cboKundeGrp)
        Me.UiGroupBox1.Controls.Add(Me.ToolStrip1)
        Me.UiGroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.UiGroupBox1.FrameStyle = Janus.Windows.EditControls.FrameStyle.Double
        Me.UiGroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.UiGroupBox1.Name = "UiGroupBox1"
        Me.UiGroupBox1.Size = New System.Drawing.Size(198, 49)
        Me.UiGroupBox1.TabIndex = 6
        Me.UiGroupBox1.VisualStyle = Janus.Windows.UI.Dock.PanelVisualStyle.Office2003
        '
        'cboKundeGrp
        '
        Me.cboKundeGrp.ComboStyle = Janus.Windows.EditControls.ComboStyle.DropDownList
        Me.cboKundeGrp.Location = New System.Drawing.Point(2, 26)
        Me.cboKundeGrp.Name = "cboKundeGrp"
        Me.cboKundeGrp.Size = New System.Drawing.Size(190, 20)
        Me.cboKundeGrp.TabIndex = 6
        Me.cboKundeGrp.Text = "UiComboBox1"
        Me.cboKundeGrp.VisualStyle = Janus.Windows.UI.VisualStyle.Office2003
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdNyNota, Me.cmdNyTannlege})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(198, 25)
        Me.ToolStrip1.Stretch = True
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'cmdNyNota
        '
        Me.cmdNyNota.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdNyNota.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNyNota.Name = "cmdNyNota"
        Me.cmdNyNota.Size = New System.Drawing.Size(57, 22)
        Me.cmdNyNota.Text = "Ny ordre"
        Me.cmdNyNota.ToolTipText = "Ny ordre på valgt kunde"
        '
        'cmdNyTannlege
        '
        Me.cmdNyTannlege.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.cmdNyTannlege.Image = CType(resources.GetObject("cmdNyTannlege.Image"), System.Drawing.Image)
        Me.cmdNyTannlege.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmdNyTannlege.Name = "cmdNyTannlege"
        Me.cmdNyTannlege.Size = New System.Drawing.Size(62, 22)
        Me.cmdNyTannlege.Text = "Ny kunde"
        Me.cmdNyTannlege.ToolTipText = "Registrere ny kunde"
        '
        'txtID
        '
        Me.txtID.Location = New System.Drawing.Point(158, 68)
        Me.txtID.Name = "txtID"
        Me.txtID.Size = New System.Drawing.Size(27, 20)
        Me.txtID.TabIndex = 3
        Me.txtID.Text = "0"
        Me.txtID.Visible = False
        '
        'MdiManager
        '
        Me.MdiManager.MdiParent = Me
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MdiManager.TabSettings.ActiveTabAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.MdiManager.TabSettings.SelectedTabAppearance = Appearance6
        Me.MdiManager.ViewStyle = Infragistics.Win.UltraWinTabbedMdi.ViewStyle.Office2003
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'CMDialog
        '
        Me.CMDialog.Enabled = True
        Me.CMDialog.Location = New System.Drawing.Point(290, 144)
        Me.CMDialog.Name = "CMDialog"
        Me.CMDialog.OcxState = CType(resources.GetObject("CMDialog.OcxState"), System.Windows.Forms.AxHost.State)
        Me.CMDialog.Size = New System.Drawing.Size(32, 32)
        Me.CMDialog.TabIndex = 25
        '
        'UiStatusBar
        '
        Me.UiStatusBar.Location = New System.Drawing.Point(0, 411)
        Me.UiStatusBar.Name = "UiStatusBar"
        UiStatusBarPanel1.AutoSize = System.Windows.Forms.StatusBarPanelAutoSize.Contents
        UiStatusBarPanel1.BorderColor = System.Drawing.Color.Empty
        UiStatusBarPanel1.DrawBorder = False
        UiStatusBarPanel1.Icon = CType(resources.GetObject("UiStatusBarPanel1.Icon"), System.Drawing.Icon)
        UiStatusBarPanel1.Key = ""
        UiStatusBarPanel1.ProgressBarValue = 0
        UiStatusBarPanel1.Width = 20
        Me.UiStatusBar.Panels.AddRange(New Janus.Windows.UI.StatusBar.UIStatusBarPanel() {UiStatusBarPanel1})
        Me.UiStatusBar.Size = New System.Drawing.Size(1156, 23)
        Me.UiStatusBar.TabIndex = 31
        '
        'frm_Main
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(1156, 434)
        Me.Controls.Add(Me.cboBrukere)
        Me.Controls.Add(Me.CMDialog)
        Me.Controls.Add(Me.dKunder)
        Me.Controls.Add(Me.UiStatusBar)
        Me.Controls.Add(Me._frm_Main_Toolbars_Dock_Area_Left)
        Me.Controls.Add(Me._frm_Main_Toolbars_Dock_Area_Right)
        Me.Controls.Add(Me._frm_Main_Toolbars_Dock_Area_Top)
        Me.Controls.Add(Me._frm_Main_Toolbars_Dock_Area_Bottom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frm_Main"
        Me.Text = "OblaRa"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.iToolbar, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PanelManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dKunder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dKunder.ResumeLayout(False)
        Me.dKunderContainer.ResumeLayout(False)
        Me.dKunderContainer.PerformLayout()
        CType(Me.kGrid, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UiGroupBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UiGroupBox1.ResumeLayout(False)
        Me.UiGroupBox1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        CType(Me.MdiManager, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CMDialog, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
