Partial Public Class mForm
    Inherits Form

#Region "Designer"

    <System.Diagnostics.DebuggerStepThrough> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(mForm))
        Me.mFormTheme = New ryoSoft_Components.ryoSoftTheme()
        Me.LbLngs = New System.Windows.Forms.Label()
        Me.mFormTheme_btnOptions = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings = New ryoSoft_Components.ryoSoftTabControl()
        Me.tCtrlSettings3Warnings = New System.Windows.Forms.TabPage()
        Me.mFormTheme_btnInfoMaj = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings3Warnings_Pn_Restore = New System.Windows.Forms.Panel()
        Me.tCtrlSettings3Warnings_lblRestore = New System.Windows.Forms.Label()
        Me.RyoSoftButton1 = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_btnRestoreSett = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings2Update_lnkGetUpdate = New ryoSoft_Components.ryoSoftLinkLabel()
        Me.tCtrlSettings3Warnings_Pn_Mikit = New System.Windows.Forms.Panel()
        Me.tCtrlSettings3Warnings_lblMikit = New System.Windows.Forms.Label()
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_btnWarnOK = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings3Warnings_Pn_NetworkC = New System.Windows.Forms.Panel()
        Me.tCtrlSettings3Warnings_lblNetworkC = New System.Windows.Forms.Label()
        Me.mFormTheme_btnNetworkRfrsh = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_btnNetworkSett = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings2Update_pnlUpdate = New System.Windows.Forms.Panel()
        Me.tCtrlSettings2Update_lblProgression = New System.Windows.Forms.Label()
        Me.tCtrlSettings2Update_pgbUpdate = New ryoSoft_Components.ryoSoftProgressBar()
        Me.tCtrlSettings2Update_lblInfos = New System.Windows.Forms.Label()
        Me.tCtrlSettings2Update_lblTime = New System.Windows.Forms.Label()
        Me.tCtrlSettings2Update_lblUpdate = New System.Windows.Forms.Label()
        Me.tCtrlSettings2Settings = New System.Windows.Forms.TabPage()
        Me.tCtrlMain1Settings_grpLog = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlSettings4Settings_btnRmLogs = New System.Windows.Forms.Button()
        Me.tCtrlSettings4Settings_btnHelpSysp = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlSettings4Settings_lblAdmin = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_btnDisableAdmin = New System.Windows.Forms.Button()
        Me.tCtrlSettings4Settings_btnEnableAdmin = New System.Windows.Forms.Button()
        Me.tCtrlSettings4Settings_lblCustomSelectR = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblCustomSelect = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblEnableCustomSelectR = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblEnableCustomSelect = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblDefSelectionR = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblDefSelection = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblLangForceR = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblLangForce = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblSettingsXML = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_cbxLang = New ryoSoft_Components.ryoSoftComboBox()
        Me.tCtrlSettings4Settings_lblLang = New System.Windows.Forms.Label()
        Me.tCtrlSettings4Settings_lblDescription = New System.Windows.Forms.Label()
        Me.tCtrlSettings0About = New System.Windows.Forms.TabPage()
        Me.tCtrlSettings1About_pbxPayPal = New System.Windows.Forms.PictureBox()
        Me.tCtrlSettings1About_pbxGitHub = New System.Windows.Forms.PictureBox()
        Me.tCtrlSettings1About_pbxIKnet = New System.Windows.Forms.PictureBox()
        Me.tCtrlSettings1About_lnkGitHub = New ryoSoft_Components.ryoSoftLinkLabel()
        Me.tCtrlSettings1About_lblLannorelAbout = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblLANNOREL = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblTraducteur = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblTraduction = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblAuthor2 = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblParticipation = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblAuthor1 = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblConception = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lnkDonate = New ryoSoft_Components.ryoSoftLinkLabel()
        Me.tCtrlSettings1About_lnkSiteInternet = New ryoSoft_Components.ryoSoftLinkLabel()
        Me.tCtrlSettings1About_lblLangageOS = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_lblVersionLANNOREL = New System.Windows.Forms.Label()
        Me.tCtrlSettings1About_pbxLogo = New System.Windows.Forms.PictureBox()
        Me.tCtrlSettings1About_lblVersionOS = New System.Windows.Forms.Label()
        Me.mFormTheme_btnNext = New ryoSoft_Components.ryoSoftArrowButton()
        Me.tCtrlMain = New ryoSoft_Components.ryoSoftTabControl()
        Me.tCtrlMain1General = New System.Windows.Forms.TabPage()
        Me.tCtrlMain1General_grpShortcuts = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain1General_chkControlPanel = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkPowerMenu = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkTakeOwnerShip = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkThisPCContextMenu = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_grpServices = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain1General_rdbServicesMaximum = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain1General_rdbServicesPrudence = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain1General_rdbServicesMinimum = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain1General_rdbServicesNone = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain1General_grpTweaks = New ryoSoft_Components.ryoSoftGroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Btn_edit_REG = New System.Windows.Forms.PictureBox()
        Me.tCtrlMain1General_chkCustomReg = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkTweaksIum = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_grpSoftsIum = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain1General_chkNPP = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkICC = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkOpenPlusPlus = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_chkSoftsIum = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain1General_pbxWarning = New System.Windows.Forms.PictureBox()
        Me.tCtrlMain1General_lblHome = New System.Windows.Forms.Label()
        Me.tCtrlMain2Composants = New System.Windows.Forms.TabPage()
        Me.tCtrlMain2Composants_grpWMC = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain2Composants_chkWMCOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_chkWMCOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_grpWMP = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain2Composants_chkWMPOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_chkWMPOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_grpTabletPC = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain2Composants_chkTabletPCOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_chkTabletPCOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_grpGames = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain2Composants_chkGamesOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_chkGamesOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_grpGadgets = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain2Composants_chkGadgetsOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain2Composants_chkGadgetsOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions = New System.Windows.Forms.TabPage()
        Me.tCtrlMain3Fonctions_grpInterface = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkSTM11 = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkDesktopThemes = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpTelemetrieOther = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkTelemOffice = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkTelemNvidia = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkBrowserChoiceOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpTelemetrie = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkBackgApps = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkConfidOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkDiagnosticOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpSecurite = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkEnableScPowerShell = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkStripMyRightsOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkWinDefOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkActionCenterOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpExtensions = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkVisionneuseOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpFonctionnalites = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_chkStartOpFeatures = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkOneDriveOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkCortanaOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_grpTweaksSSD = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain3Fonctions_pbxInfoSSD = New System.Windows.Forms.PictureBox()
        Me.tCtrlMain3Fonctions_chkSuperfetchOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain3Fonctions_chkPrefetchOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain4Autre = New System.Windows.Forms.TabPage()
        Me.tCtrlMain4Autre_grpFirewall = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain4Autre_btnDeleteFW = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_btnImportFW = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_btnExportFW = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_chklbxFirewall = New System.Windows.Forms.CheckedListBox()
        Me.tCtrlMain4Autre_btnRefreshFW = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_btnExploreFW = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_lblFirewallDescription = New System.Windows.Forms.Label()
        Me.tCtrlMain4Autre_grpDL_Hosts = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlAdzH_lnkINFO = New System.Windows.Forms.LinkLabel()
        Me.tCtrlAdzHUpdate_lnkGetUpdate = New ryoSoft_Components.ryoSoftLinkLabel()
        Me.tCtrlMain4Autre_grpFichierHosts = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain4Autre_HF_btn_New = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_chklbxHosts = New System.Windows.Forms.CheckedListBox()
        Me.tCtrlMain4Autre_chkDNSOff = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain4Autre_btnRefresh = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_btnExplorer = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4Autre_lblHostDescription = New System.Windows.Forms.Label()
        Me.tCtrlMain4Autre_grpInfosOEM = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain4Autre_tbxSupportURL = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4Autre_tbxModel = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4Autre_lblModel = New System.Windows.Forms.Label()
        Me.tCtrlMain4Autre_lblSupportURL = New System.Windows.Forms.Label()
        Me.tCtrlMain4Autre_lblManufacturer = New System.Windows.Forms.Label()
        Me.tCtrlMain4Autre_rdbInfosOEMOff = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain4Autre_tbxManufacturer = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4Autre_rdbInfosOEMOn = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.tCtrlMain4bChoco = New System.Windows.Forms.TabPage()
        Me.tCtrlMain4bChoco_btnChocoRemove = New System.Windows.Forms.Button()
        Me.tCtrlMain4bChoco_grpAddPck = New ryoSoft_Components.ryoSoftGroupBox()
        Me.tCtrlMain4bChoco_btnHelp = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4bChoco_LbCMD = New System.Windows.Forms.Label()
        Me.tCtrlMain4bChoco_LbName = New System.Windows.Forms.Label()
        Me.tCtrlMain4bChoco_tbxNamePck = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4bChoco_btnNamePckOK = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4bChoco_tbxCmdsPck = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb = New System.Windows.Forms.PictureBox()
        Me.tCtrlMain4bChoco_btnChocoSelectAll = New System.Windows.Forms.Button()
        Me.tCtrlMain4bChoco_btnRefresh = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4bChoco_btnChocosExplore = New System.Windows.Forms.Button()
        Me.tCtrlMain4bChoco_btnSearch = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain4bChoco_tbxSearch = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain4bChoco_chklbxChocos = New System.Windows.Forms.CheckedListBox()
        Me.tCtrlMain4bChocolatey_chkEnableChoco = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain5Modules = New System.Windows.Forms.TabPage()
        Me.tCtrlMain5Modules_lblModulesInfos = New System.Windows.Forms.Label()
        Me.tCtrlMain5Module_btnSearch = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain5Module_tbxSearch = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain5Modules_btnRefresh = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain5Modules_btnMikitRemoveAll = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_btnMikitExplore = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_btnMikitAdd = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_btnMikitDownload = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_btnMikitRemove = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_btnMikitSelectAll = New System.Windows.Forms.Button()
        Me.tCtrlMain5Modules_lblModules = New System.Windows.Forms.Label()
        Me.tCtrlMain5Modules_chklbxModules = New System.Windows.Forms.CheckedListBox()
        Me.tCtrlMain6Win8 = New System.Windows.Forms.TabPage()
        Me.tCtrlMain6Win8_btnDeselectAll = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain6Win8_btnSelectAll = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain6Win8_chkSkype = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkWindowsSoundRecorder = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkWindowsScan = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkWindowsReadingList = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkMsAlarms = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkHealthAndFitness = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkMsHelpAndTips = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkFoodAndDrink = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkCalculator = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkZuneVideoPlayer = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkZuneMusicPlayer = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkXboxLiveGames = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkWindowsPhotos = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkMsReader = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkCommunicationsApps = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkMsSkyDrive = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkCamera = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingWeather = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingTravel = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingSports = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingNews = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingFinance = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBingMaps = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_chkBing = New ryoSoft_Components.ryoSoftCheckbox()
        Me.tCtrlMain6Win8_lblDescription = New System.Windows.Forms.Label()
        Me.tCtrlMain8W10 = New System.Windows.Forms.TabPage()
        Me.tCtrlMain8W10Apps_AddWebExp = New ryoSoft_Components.ryoSoftButton()
        Me.LbInfoApps = New System.Windows.Forms.Label()
        Me.tCtrlMain8_btnSelectAll = New System.Windows.Forms.Button()
        Me.tCtrlMain8W10_lblDescription = New System.Windows.Forms.Label()
        Me.tCtrlMain8W10_btnSearch = New ryoSoft_Components.ryoSoftButton()
        Me.tCtrlMain8W10_tbxSearch = New ryoSoft_Components.ryoSoftTextBox()
        Me.tCtrlMain8W10Apps_chklbxMAW10 = New System.Windows.Forms.CheckedListBox()
        Me.mFormTheme_pnlEndInstall = New System.Windows.Forms.Panel()
        Me.mFormTheme_btnReboot = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_btnShutdown = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_lblQuestion = New System.Windows.Forms.Label()
        Me.mFormTheme_lblSourire = New System.Windows.Forms.Label()
        Me.mFormTheme_btnHelp = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_MenuStrip = New System.Windows.Forms.MenuStrip()
        Me.mFormTheme_tbarSelections = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarSelectionsDefaut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarSelectionsCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.mFormTheme_tbarSelectionsSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarSelectionsClearAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarTools = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarToolsMsConfig = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarToolsProgrammes = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarToolsHBR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarToolsDoubleDriver = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarSysprep = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarSysprepEnableAdmin = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarRegedit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarRegeditDefaultProfil = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarRegeditDefaultProfil_Load = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarRegeditDefaultProfil_Unload = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_tbarRstrui = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme_btnBack = New ryoSoft_Components.ryoSoftArrowButton()
        Me.mFormTheme_pgb = New ryoSoft_Components.ryoSoftProgressBar()
        Me.mFormTheme_StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.mFormTheme_ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mFormTheme_pnlNext = New System.Windows.Forms.Panel()
        Me.tCtrlSettings4ExpertMode_chkNoLogLANNOREL = New ryoSoft_Components.ryoSoftCheckbox()
        Me.mFormTheme_btnInstall = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_grpEndOperations = New ryoSoft_Components.ryoSoftGroupBox()
        Me.mFormTheme_rdbShowMessage = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.mFormTheme_rdbReboot = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.mFormTheme_rdbShutdown = New ryoSoft_Components.ryoSoftRadioBouton()
        Me.mFormTheme_chkUACOn = New ryoSoft_Components.ryoSoftCheckbox()
        Me.mFormTheme_chkCreateRestorePoint = New ryoSoft_Components.ryoSoftCheckbox()
        Me.mFormTheme_lblNext = New System.Windows.Forms.Label()
        Me.mFormTheme_pnlLogInstall = New System.Windows.Forms.Panel()
        Me.mFormTheme_rtbxInstallCMD = New System.Windows.Forms.RichTextBox()
        Me.mFormTheme_lbxInstallLog = New System.Windows.Forms.ListBox()
        Me.mFormTheme_btnContinueInstall = New ryoSoft_Components.ryoSoftButton()
        Me.mFormTheme_ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.mFormTheme_ofdOpenXML = New System.Windows.Forms.OpenFileDialog()
        Me.mFormTheme_ofdMikit = New System.Windows.Forms.OpenFileDialog()
        Me.bgwMikit = New System.ComponentModel.BackgroundWorker()
        Me.bgwInstall = New System.ComponentModel.BackgroundWorker()
        Me.bgwInstallChocolatey = New System.ComponentModel.BackgroundWorker()
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.bgwImportFW = New System.ComponentModel.BackgroundWorker()
        Me.mForm_ImportFW = New System.Windows.Forms.OpenFileDialog()
        Me.FW_context_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.FW_Context_menu_edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.FW_Context_menu_rename = New System.Windows.Forms.ToolStripMenuItem()
        Me.FW_Context_menu_delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.HF_context_menu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.HF_Context_menu_edit = New System.Windows.Forms.ToolStripMenuItem()
        Me.HF_Context_menu_rename = New System.Windows.Forms.ToolStripMenuItem()
        Me.HF_Context_menu_delete = New System.Windows.Forms.ToolStripMenuItem()
        Me.mFormTheme.SuspendLayout()
        Me.tCtrlSettings.SuspendLayout()
        Me.tCtrlSettings3Warnings.SuspendLayout()
        Me.tCtrlSettings3Warnings_Pn_Restore.SuspendLayout()
        Me.tCtrlSettings3Warnings_Pn_Mikit.SuspendLayout()
        Me.tCtrlSettings3Warnings_Pn_NetworkC.SuspendLayout()
        Me.tCtrlSettings2Update_pnlUpdate.SuspendLayout()
        Me.tCtrlSettings2Settings.SuspendLayout()
        Me.tCtrlMain1Settings_grpLog.SuspendLayout()
        Me.tCtrlSettings0About.SuspendLayout()
        CType(Me.tCtrlSettings1About_pbxPayPal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCtrlSettings1About_pbxGitHub, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCtrlSettings1About_pbxIKnet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.tCtrlSettings1About_pbxLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tCtrlMain.SuspendLayout()
        Me.tCtrlMain1General.SuspendLayout()
        Me.tCtrlMain1General_grpShortcuts.SuspendLayout()
        Me.tCtrlMain1General_grpServices.SuspendLayout()
        Me.tCtrlMain1General_grpTweaks.SuspendLayout()
        CType(Me.Btn_edit_REG, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tCtrlMain1General_grpSoftsIum.SuspendLayout()
        CType(Me.tCtrlMain1General_pbxWarning, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tCtrlMain2Composants.SuspendLayout()
        Me.tCtrlMain2Composants_grpWMC.SuspendLayout()
        Me.tCtrlMain2Composants_grpWMP.SuspendLayout()
        Me.tCtrlMain2Composants_grpTabletPC.SuspendLayout()
        Me.tCtrlMain2Composants_grpGames.SuspendLayout()
        Me.tCtrlMain2Composants_grpGadgets.SuspendLayout()
        Me.tCtrlMain3Fonctions.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpInterface.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpTelemetrieOther.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpTelemetrie.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpSecurite.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpExtensions.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpFonctionnalites.SuspendLayout()
        Me.tCtrlMain3Fonctions_grpTweaksSSD.SuspendLayout()
        CType(Me.tCtrlMain3Fonctions_pbxInfoSSD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tCtrlMain4Autre.SuspendLayout()
        Me.tCtrlMain4Autre_grpFirewall.SuspendLayout()
        Me.tCtrlMain4Autre_grpDL_Hosts.SuspendLayout()
        Me.tCtrlMain4Autre_grpFichierHosts.SuspendLayout()
        Me.tCtrlMain4Autre_grpInfosOEM.SuspendLayout()
        Me.tCtrlMain4bChoco.SuspendLayout()
        Me.tCtrlMain4bChoco_grpAddPck.SuspendLayout()
        CType(Me.tCtrlMain4bChoco_btnPB_ChocoLinkWeb, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tCtrlMain5Modules.SuspendLayout()
        Me.tCtrlMain6Win8.SuspendLayout()
        Me.tCtrlMain8W10.SuspendLayout()
        Me.mFormTheme_pnlEndInstall.SuspendLayout()
        Me.mFormTheme_MenuStrip.SuspendLayout()
        Me.mFormTheme_StatusStrip.SuspendLayout()
        Me.mFormTheme_pnlNext.SuspendLayout()
        Me.mFormTheme_grpEndOperations.SuspendLayout()
        Me.mFormTheme_pnlLogInstall.SuspendLayout()
        Me.FW_context_menu.SuspendLayout()
        Me.HF_context_menu.SuspendLayout()
        Me.SuspendLayout()
        '
        'mFormTheme
        '
        Me.mFormTheme.AccentColor = System.Drawing.Color.Transparent
        Me.mFormTheme.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.mFormTheme.ControlBoxShow = True
        Me.mFormTheme.Controls.Add(Me.LbLngs)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_btnOptions)
        Me.mFormTheme.Controls.Add(Me.tCtrlSettings)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_btnNext)
        Me.mFormTheme.Controls.Add(Me.tCtrlMain)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_pnlEndInstall)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_btnHelp)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_MenuStrip)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_btnBack)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_pgb)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_StatusStrip)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_pnlNext)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_pnlLogInstall)
        Me.mFormTheme.Controls.Add(Me.mFormTheme_btnContinueInstall)
        Me.mFormTheme.Dock = System.Windows.Forms.DockStyle.Fill
        Me.mFormTheme.Font = New System.Drawing.Font("Segoe UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme.ForeColor = System.Drawing.Color.White
        Me.mFormTheme.HeaderBackColor = System.Drawing.Color.Transparent
        Me.mFormTheme.HeaderForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.mFormTheme.HeaderHeight = 30
        Me.mFormTheme.HeaderShowSeparator = True
        Me.mFormTheme.Location = New System.Drawing.Point(0, 0)
        Me.mFormTheme.LowerBackColor = System.Drawing.Color.White
        Me.mFormTheme.LowerForeColor = System.Drawing.Color.Maroon
        Me.mFormTheme.LowerHeight = 0
        Me.mFormTheme.LowerShowSeparator = True
        Me.mFormTheme.Name = "mFormTheme"
        Me.mFormTheme.Resizable = False
        Me.mFormTheme.ShadowBlur = 4
        Me.mFormTheme.ShowIcon = True
        Me.mFormTheme.ShowTitle = True
        Me.mFormTheme.ShowTitleLeft = True
        Me.mFormTheme.Size = New System.Drawing.Size(1500, 548)
        Me.mFormTheme.TabIndex = 0
        Me.mFormTheme.Text = "Options"
        '
        'LbLngs
        '
        Me.LbLngs.AutoSize = True
        Me.LbLngs.ForeColor = System.Drawing.Color.DarkGray
        Me.LbLngs.Location = New System.Drawing.Point(569, 9)
        Me.LbLngs.Name = "LbLngs"
        Me.LbLngs.Size = New System.Drawing.Size(33, 15)
        Me.LbLngs.TabIndex = 45
        Me.LbLngs.Text = "Lang"
        '
        'mFormTheme_btnOptions
        '
        Me.mFormTheme_btnOptions.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnOptions.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.mFormTheme_btnOptions.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnOptions.BorderShow = False
        Me.mFormTheme_btnOptions.Font = New System.Drawing.Font("Consolas", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mFormTheme_btnOptions.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnOptions.Location = New System.Drawing.Point(704, 32)
        Me.mFormTheme_btnOptions.Name = "mFormTheme_btnOptions"
        Me.mFormTheme_btnOptions.Size = New System.Drawing.Size(45, 45)
        Me.mFormTheme_btnOptions.TabIndex = 15
        Me.mFormTheme_btnOptions.Text = "☰"
        Me.mFormTheme_btnOptions.UseVisualStyleBackColor = False
        '
        'tCtrlSettings
        '
        Me.tCtrlSettings.AccentColor = System.Drawing.Color.FromArgb(CType(CType(125, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(176, Byte), Integer))
        Me.tCtrlSettings.Controls.Add(Me.tCtrlSettings3Warnings)
        Me.tCtrlSettings.Controls.Add(Me.tCtrlSettings2Settings)
        Me.tCtrlSettings.Controls.Add(Me.tCtrlSettings0About)
        Me.tCtrlSettings.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings.HeaderSeparator = False
        Me.tCtrlSettings.ItemSize = New System.Drawing.Size(84, 26)
        Me.tCtrlSettings.Location = New System.Drawing.Point(750, 33)
        Me.tCtrlSettings.Name = "tCtrlSettings"
        Me.tCtrlSettings.SelectedIndex = 0
        Me.tCtrlSettings.Size = New System.Drawing.Size(752, 512)
        Me.tCtrlSettings.TabIndex = 3
        '
        'tCtrlSettings3Warnings
        '
        Me.tCtrlSettings3Warnings.BackColor = System.Drawing.Color.FromArgb(CType(CType(49, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(52, Byte), Integer))
        Me.tCtrlSettings3Warnings.Controls.Add(Me.mFormTheme_btnInfoMaj)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings3Warnings_Pn_Restore)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings2Update_lnkGetUpdate)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings3Warnings_Pn_Mikit)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.mFormTheme_btnWarnOK)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings3Warnings_Pn_NetworkC)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings2Update_pnlUpdate)
        Me.tCtrlSettings3Warnings.Controls.Add(Me.tCtrlSettings2Update_lblUpdate)
        Me.tCtrlSettings3Warnings.Location = New System.Drawing.Point(2, 30)
        Me.tCtrlSettings3Warnings.Name = "tCtrlSettings3Warnings"
        Me.tCtrlSettings3Warnings.Size = New System.Drawing.Size(749, 481)
        Me.tCtrlSettings3Warnings.TabIndex = 4
        Me.tCtrlSettings3Warnings.Text = "Notifications"
        '
        'mFormTheme_btnInfoMaj
        '
        Me.mFormTheme_btnInfoMaj.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnInfoMaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnInfoMaj.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnInfoMaj.BorderShow = True
        Me.mFormTheme_btnInfoMaj.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_btnInfoMaj.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnInfoMaj.Image = CType(resources.GetObject("mFormTheme_btnInfoMaj.Image"), System.Drawing.Image)
        Me.mFormTheme_btnInfoMaj.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.mFormTheme_btnInfoMaj.Location = New System.Drawing.Point(684, 23)
        Me.mFormTheme_btnInfoMaj.Name = "mFormTheme_btnInfoMaj"
        Me.mFormTheme_btnInfoMaj.Size = New System.Drawing.Size(27, 27)
        Me.mFormTheme_btnInfoMaj.TabIndex = 56
        Me.mFormTheme_btnInfoMaj.UseVisualStyleBackColor = False
        '
        'tCtrlSettings3Warnings_Pn_Restore
        '
        Me.tCtrlSettings3Warnings_Pn_Restore.Controls.Add(Me.tCtrlSettings3Warnings_lblRestore)
        Me.tCtrlSettings3Warnings_Pn_Restore.Controls.Add(Me.RyoSoftButton1)
        Me.tCtrlSettings3Warnings_Pn_Restore.Controls.Add(Me.mFormTheme_btnRestoreSett)
        Me.tCtrlSettings3Warnings_Pn_Restore.Location = New System.Drawing.Point(16, 166)
        Me.tCtrlSettings3Warnings_Pn_Restore.Name = "tCtrlSettings3Warnings_Pn_Restore"
        Me.tCtrlSettings3Warnings_Pn_Restore.Size = New System.Drawing.Size(717, 79)
        Me.tCtrlSettings3Warnings_Pn_Restore.TabIndex = 58
        Me.tCtrlSettings3Warnings_Pn_Restore.Visible = False
        '
        'tCtrlSettings3Warnings_lblRestore
        '
        Me.tCtrlSettings3Warnings_lblRestore.AutoSize = True
        Me.tCtrlSettings3Warnings_lblRestore.Location = New System.Drawing.Point(17, 12)
        Me.tCtrlSettings3Warnings_lblRestore.Name = "tCtrlSettings3Warnings_lblRestore"
        Me.tCtrlSettings3Warnings_lblRestore.Size = New System.Drawing.Size(568, 57)
        Me.tCtrlSettings3Warnings_lblRestore.TabIndex = 1
        Me.tCtrlSettings3Warnings_lblRestore.Text = "Restauration système : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "La restauration " &
    "du système semble désactivée, il est conseillé de l'activer pour conserver un " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "po" &
    "int de restauration."
        '
        'RyoSoftButton1
        '
        Me.RyoSoftButton1.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.RyoSoftButton1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.RyoSoftButton1.BorderShow = True
        Me.RyoSoftButton1.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.RyoSoftButton1.ForeColor = System.Drawing.Color.Gainsboro
        Me.RyoSoftButton1.Image = CType(resources.GetObject("RyoSoftButton1.Image"), System.Drawing.Image)
        Me.RyoSoftButton1.Location = New System.Drawing.Point(635, 14)
        Me.RyoSoftButton1.Name = "RyoSoftButton1"
        Me.RyoSoftButton1.Size = New System.Drawing.Size(27, 30)
        Me.RyoSoftButton1.TabIndex = 53
        Me.RyoSoftButton1.Text = "Refresh"
        Me.RyoSoftButton1.UseVisualStyleBackColor = True
        Me.RyoSoftButton1.Visible = False
        '
        'mFormTheme_btnRestoreSett
        '
        Me.mFormTheme_btnRestoreSett.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnRestoreSett.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnRestoreSett.BorderShow = True
        Me.mFormTheme_btnRestoreSett.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_btnRestoreSett.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_btnRestoreSett.Image = CType(resources.GetObject("mFormTheme_btnRestoreSett.Image"), System.Drawing.Image)
        Me.mFormTheme_btnRestoreSett.Location = New System.Drawing.Point(668, 14)
        Me.mFormTheme_btnRestoreSett.Name = "mFormTheme_btnRestoreSett"
        Me.mFormTheme_btnRestoreSett.Size = New System.Drawing.Size(27, 30)
        Me.mFormTheme_btnRestoreSett.TabIndex = 55
        Me.mFormTheme_btnRestoreSett.Text = "Refresh"
        Me.mFormTheme_btnRestoreSett.UseVisualStyleBackColor = True
        '
        'tCtrlSettings2Update_lnkGetUpdate
        '
        Me.tCtrlSettings2Update_lnkGetUpdate.ActiveLinkColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings2Update_lnkGetUpdate.AutoSize = True
        Me.tCtrlSettings2Update_lnkGetUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.tCtrlSettings2Update_lnkGetUpdate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tCtrlSettings2Update_lnkGetUpdate.DisabledLinkColor = System.Drawing.SystemColors.GrayText
        Me.tCtrlSettings2Update_lnkGetUpdate.Font = New System.Drawing.Font("Segoe UI", 13.0!)
        Me.tCtrlSettings2Update_lnkGetUpdate.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.tCtrlSettings2Update_lnkGetUpdate.LinkColor = System.Drawing.Color.White
        Me.tCtrlSettings2Update_lnkGetUpdate.Location = New System.Drawing.Point(557, 23)
        Me.tCtrlSettings2Update_lnkGetUpdate.Name = "tCtrlSettings2Update_lnkGetUpdate"
        Me.tCtrlSettings2Update_lnkGetUpdate.Size = New System.Drawing.Size(121, 27)
        Me.tCtrlSettings2Update_lnkGetUpdate.TabIndex = 57
        Me.tCtrlSettings2Update_lnkGetUpdate.TabStop = True
        Me.tCtrlSettings2Update_lnkGetUpdate.Text = " Mettre à jour"
        Me.tCtrlSettings2Update_lnkGetUpdate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.tCtrlSettings2Update_lnkGetUpdate.Visible = False
        Me.tCtrlSettings2Update_lnkGetUpdate.VisitedLinkColor = System.Drawing.Color.White
        '
        'tCtrlSettings3Warnings_Pn_Mikit
        '
        Me.tCtrlSettings3Warnings_Pn_Mikit.Controls.Add(Me.tCtrlSettings3Warnings_lblMikit)
        Me.tCtrlSettings3Warnings_Pn_Mikit.Controls.Add(Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit)
        Me.tCtrlSettings3Warnings_Pn_Mikit.Controls.Add(Me.tCtrlSettings3Warnings_Btn_Sett_Mikit)
        Me.tCtrlSettings3Warnings_Pn_Mikit.Location = New System.Drawing.Point(16, 334)
        Me.tCtrlSettings3Warnings_Pn_Mikit.Name = "tCtrlSettings3Warnings_Pn_Mikit"
        Me.tCtrlSettings3Warnings_Pn_Mikit.Size = New System.Drawing.Size(717, 90)
        Me.tCtrlSettings3Warnings_Pn_Mikit.TabIndex = 56
        Me.tCtrlSettings3Warnings_Pn_Mikit.Visible = False
        '
        'tCtrlSettings3Warnings_lblMikit
        '
        Me.tCtrlSettings3Warnings_lblMikit.AutoSize = True
        Me.tCtrlSettings3Warnings_lblMikit.Location = New System.Drawing.Point(14, 7)
        Me.tCtrlSettings3Warnings_lblMikit.Name = "tCtrlSettings3Warnings_lblMikit"
        Me.tCtrlSettings3Warnings_lblMikit.Size = New System.Drawing.Size(555, 76)
        Me.tCtrlSettings3Warnings_lblMikit.TabIndex = 0
        Me.tCtrlSettings3Warnings_lblMikit.Text = resources.GetString("tCtrlSettings3Warnings_lblMikit.Text")
        '
        'tCtrlSettings3Warnings_Btn_Refrsh_Mikit
        '
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.BorderShow = True
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Image = CType(resources.GetObject("tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Image"), System.Drawing.Image)
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Location = New System.Drawing.Point(635, 18)
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Name = "tCtrlSettings3Warnings_Btn_Refrsh_Mikit"
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Size = New System.Drawing.Size(27, 30)
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.TabIndex = 52
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Text = "Refresh"
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.UseVisualStyleBackColor = True
        Me.tCtrlSettings3Warnings_Btn_Refrsh_Mikit.Visible = False
        '
        'tCtrlSettings3Warnings_Btn_Sett_Mikit
        '
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.BorderShow = True
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.ForeColor = System.Drawing.Color.Gainsboro
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Image = CType(resources.GetObject("tCtrlSettings3Warnings_Btn_Sett_Mikit.Image"), System.Drawing.Image)
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Location = New System.Drawing.Point(668, 18)
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Name = "tCtrlSettings3Warnings_Btn_Sett_Mikit"
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Size = New System.Drawing.Size(27, 30)
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.TabIndex = 54
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Text = "Refresh"
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.UseVisualStyleBackColor = True
        Me.tCtrlSettings3Warnings_Btn_Sett_Mikit.Visible = False
        '
        'mFormTheme_btnWarnOK
        '
        Me.mFormTheme_btnWarnOK.AccentColor = System.Drawing.Color.FromArgb(CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer), CType(CType(35, Byte), Integer))
        Me.mFormTheme_btnWarnOK.BackColor = System.Drawing.Color.FromArgb(CType(CType(65, Byte), Integer), CType(CType(129, Byte), Integer), CType(CType(112, Byte), Integer))
        Me.mFormTheme_btnWarnOK.BorderColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnWarnOK.BorderShow = True
        Me.mFormTheme_btnWarnOK.Font = New System.Drawing.Font("Segoe UI", 12.0!)
        Me.mFormTheme_btnWarnOK.ForeColor = System.Drawing.Color.White
        Me.mFormTheme_btnWarnOK.Location = New System.Drawing.Point(620, 430)
        Me.mFormTheme_btnWarnOK.Name = "mFormTheme_btnWarnOK"
        Me.mFormTheme_btnWarnOK.Size = New System.Drawing.Size(91, 32)
        Me.mFormTheme_btnWarnOK.TabIndex = 4
        Me.mFormTheme_btnWarnOK.Text = "OK"
        Me.mFormTheme_btnWarnOK.UseVisualStyleBackColor = False
        '
        'tCtrlSettings3Warnings_Pn_NetworkC
        '
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Controls.Add(Me.tCtrlSettings3Warnings_lblNetworkC)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Controls.Add(Me.mFormTheme_btnNetworkRfrsh)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Controls.Add(Me.mFormTheme_btnNetworkSett)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Location = New System.Drawing.Point(16, 249)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Name = "tCtrlSettings3Warnings_Pn_NetworkC"
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Size = New System.Drawing.Size(717, 80)
        Me.tCtrlSettings3Warnings_Pn_NetworkC.TabIndex = 57
        Me.tCtrlSettings3Warnings_Pn_NetworkC.Visible = False
        '
        'tCtrlSettings3Warnings_lblNetworkC
        '
        Me.tCtrlSettings3Warnings_lblNetworkC.AutoSize = True
        Me.tCtrlSettings3Warnings_lblNetworkC.Location = New System.Drawing.Point(17, 9)
        Me.tCtrlSettings3Warnings_lblNetworkC.Name = "tCtrlSettings3Warnings_lblNetworkC"
        Me.tCtrlSettings3Warnings_lblNetworkC.Size = New System.Drawing.Size(597, 57)
        Me.tCtrlSettings3Warnings_lblNetworkC.TabIndex = 1
        Me.tCtrlSettings3Warnings_lblNetworkC.Text = "Connexion internet : " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Aucune co" &
    "nnexion internet détectée. La vérification de mise à jour et l'installation de C" &
    "hocolatey " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "ne seront possible." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'mFormTheme_btnNetworkRfrsh
        '
        Me.mFormTheme_btnNetworkRfrsh.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnNetworkRfrsh.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnNetworkRfrsh.BorderShow = True
        Me.mFormTheme_btnNetworkRfrsh.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_btnNetworkRfrsh.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_btnNetworkRfrsh.Image = CType(resources.GetObject("mFormTheme_btnNetworkRfrsh.Image"), System.Drawing.Image)
        Me.mFormTheme_btnNetworkRfrsh.Location = New System.Drawing.Point(635, 17)
        Me.mFormTheme_btnNetworkRfrsh.Name = "mFormTheme_btnNetworkRfrsh"
        Me.mFormTheme_btnNetworkRfrsh.Size = New System.Drawing.Size(27, 30)
        Me.mFormTheme_btnNetworkRfrsh.TabIndex = 53
        Me.mFormTheme_btnNetworkRfrsh.Text = "Refresh"
        Me.mFormTheme_btnNetworkRfrsh.UseVisualStyleBackColor = True
        '
        'mFormTheme_btnNetworkSett
        '
        Me.mFormTheme_btnNetworkSett.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.mFormTheme_btnNetworkSett.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.mFormTheme_btnNetworkSett.BorderShow = True
        Me.mFormTheme_btnNetworkSett.Font = New System.Drawing.Font("Segoe UI", 10.0!)
        Me.mFormTheme_btnNetworkSett.ForeColor = System.Drawing.Color.Gainsboro
        Me.mFormTheme_btnNetworkSett.Image = CType(resources.GetObject("mFormTheme_btnNetworkSett.Image"), System.Drawing.Image)
        Me.mFormTheme_btnNetworkSett.Location = New System.Drawing.Point(668, 17)
        Me.mFormTheme_btnNetworkSett.Name = "mFormTheme_btnNetworkSett"
        Me.mFormTheme_btnNetworkSett.Size = New System.Drawing.Size(27, 30)
        Me.mFormTheme_btnNetworkSett.TabIndex = 55
        Me.mFormTheme_btnNetworkSett.Text = "Refresh"
        Me.mFormTheme_btnNetworkSett.UseVisualStyleBackColor = True
        '
        'tCtrlSettings2Update_pnlUpdate
        '
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_lblProgression)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_pgbUpdate)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_lblInfos)
        Me.tCtrlSettings2Update_pnlUpdate.Controls.Add(Me.tCtrlSettings2Update_lblTime)
        Me.tCtrlSettings2Update_pnlUpdate.Location = New System.Drawing.Point(16, 57)
        Me.tCtrlSettings2Update_pnlUpdate.Name = "tCtrlSettings2Update_pnlUpdate"
        Me.tCtrlSettings2Update_pnlUpdate.Size = New System.Drawing.Size(717, 85)
        Me.tCtrlSettings2Update_pnlUpdate.TabIndex = 59
        Me.tCtrlSettings2Update_pnlUpdate.Visible = False
        '
        'tCtrlSettings2Update_lblProgression
        '
        Me.tCtrlSettings2Update_lblProgression.Location = New System.Drawing.Point(454, 38)
        Me.tCtrlSettings2Update_lblProgression.Name = "tCtrlSettings2Update_lblProgression"
        Me.tCtrlSettings2Update_lblProgression.Size = New System.Drawing.Size(241, 19)
        Me.tCtrlSettings2Update_lblProgression.TabIndex = 59
        Me.tCtrlSettings2Update_lblProgression.Text = "Progression"
        Me.tCtrlSettings2Update_lblProgression.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tCtrlSettings2Update_pgbUpdate
        '
        Me.tCtrlSettings2Update_pgbUpdate.AccentColor = System.Drawing.Color.FromArgb(CType(CType(102, Byte), Integer), CType(CType(186, Byte), Integer), CType(CType(116, Byte), Integer))
        Me.tCtrlSettings2Update_pgbUpdate.BorderColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.tCtrlSettings2Update_pgbUpdate.ForeColor = System.Drawing.Color.White
        Me.tCtrlSettings2Update_pgbUpdate.Location = New System.Drawing.Point(22, 62)
        Me.tCtrlSettings2Update_pgbUpdate.Name = "tCtrlSettings2Update_pgbUpdate"
        Me.tCtrlSettings2Update_pgbUpdate.ShowPercent = False
        Me.tCtrlSettings2Update_pgbUpdate.Size = New System.Drawing.Size(673, 12)
        Me.tCtrlSettings2Update_pgbUpdate.TabIndex = 54
        '
        'tCtrlSettings2Update_lblInfos
        '
        Me.tCtrlSettings2Update_lblInfos.Location = New System.Drawing.Point(140, 5)
        Me.tCtrlSettings2Update_lblInfos.Name = "tCtrlSettings2Update_lblInfos"
        Me.tCtrlSettings2Update_lblInfos.Size = New System.Drawing.Size(446, 34)
        Me.tCtrlSettings2Update_lblInfos.TabIndex = 58
        Me.tCtrlSettings2Update_lblInfos.Text = "Téléchargement en cours... Veuillez patienter."
        Me.tCtrlSettings2Update_lblInfos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'tCtrlSettings2Update_lblTime
        '
        Me.tCtrlSettings2Update_lblTime.AutoSize = True
        Me.tCtrlSettings2Update_lblTime.Location = New System.Drawing.Point(18, 40)
        Me.tCtrlSettings2Update_lblTime.Name = "tCtrlSettings2Update_lblTime"
        Me.tCtrlSettings2Update_lblTime.Size = New System.Drawing.Size(163, 19)
        Me.tCtrlSettings2Update_lblTime.TabIndex = 56
        Me.tCtrlSettings2Update_lblTime.Text = "Temps restant - 00:00:00"
        '
        'tCtrlSettings2Update_lblUpdate
        '
        Me.tCtrlSettings2Update_lblUpdate.Font = New System.Drawing.Font("Segoe UI Semibold", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tCtrlSettings2Update_lblUpdate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.tCtrlSettings2Update_lblUpdate.Location = New System.Drawing.Point(33, 17)
        Me.tCtrlSettings2Update_lblUpdate.Name = "tCtrlSettings2Update_lblUpdate"
        Me.tCtrlSettings2Update_lblUpdate.Size = New System.Drawing.Size(493, 35)
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

#End Region

End Class
