Imports ryoSoft_Components

Partial Class mForm
    Inherits System.Windows.Forms.Form

    Friend WithEvents tCtrlMain6Win8_chkFoodAndDrink As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkCalculator As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkZuneVideoPlayer As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkZuneMusicPlayer As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkXboxLiveGames As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkWindowsPhotos As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkMsReader As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkCommunicationsApps As ryoSoftCheckbox
    Friend WithEvents tCtrlMain6Win8_chkMsSkyDrive As ryoSoftCheckbox
    Friend WithEvents mFormTheme_btnNext As ryoSoftArrowButton
    Friend WithEvents mFormTheme_pgb As ryoSoftProgressBar
    Friend WithEvents mFormTheme_MenuStrip As MenuStrip
    Friend WithEvents mFormTheme_tbarSelections As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarSelectionsDefaut As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarSelectionsCustom As ToolStripMenuItem
    Friend WithEvents tsSeparator As ToolStripSeparator
    Friend WithEvents mFormTheme_tbarSelectionsSelectAll As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarSelectionsClearAll As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarTools As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarToolsMsConfig As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarToolsProgrammes As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarToolsHBR As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarToolsDoubleDriver As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarSysprep As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarSysprepEnableAdmin As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarRegedit As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarRegeditDefaultProfil As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarRegeditDefaultProfil_Load As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarRegeditDefaultProfil_Unload As ToolStripMenuItem
    Friend WithEvents mFormTheme_tbarRstrui As ToolStripMenuItem
    Friend WithEvents mFormTheme_btnBack As ryoSoftArrowButton
    Friend WithEvents mFormTheme_pnlEndInstall As Panel
    Friend WithEvents mFormTheme_lblQuestion As Label
    Friend WithEvents mFormTheme_lblSourire As Label
    Friend WithEvents mFormTheme_pnlLogInstall As Panel
    Friend WithEvents mFormTheme_btnReboot As ryoSoftButton
    Friend WithEvents mFormTheme_btnShutdown As ryoSoftButton
    Friend WithEvents mFormTheme_rtbxInstallCMD As RichTextBox
    Friend WithEvents mFormTheme_lbxInstallLog As ListBox
    Friend WithEvents mFormTheme_pnlNext As Panel
    Friend WithEvents mFormTheme_btnInstall As ryoSoftButton
    Friend WithEvents mFormTheme_grpEndOperations As ryoSoftGroupBox
    Friend WithEvents mFormTheme_rdbShowMessage As ryoSoftRadioBouton
    Friend WithEvents mFormTheme_rdbReboot As ryoSoftRadioBouton
    Friend WithEvents mFormTheme_rdbShutdown As ryoSoftRadioBouton
    Friend WithEvents mFormTheme_chkUACOn As ryoSoftCheckbox
    Friend WithEvents mFormTheme_chkCreateRestorePoint As ryoSoftCheckbox
    Friend WithEvents mFormTheme_lblNext As Label
    Friend WithEvents tCtrlSettings2Update_pgbUpdate As ryoSoftProgressBar
End Class
