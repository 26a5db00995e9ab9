Imports ryoSoft_Components
Imports System.Windows
Imports System.Globalization.CultureInfo
Imports System.Security.Principal
Imports System.Security.AccessControl
Imports System.IO
Imports System.Xml
Imports Microsoft.Win32
Imports System.Net
Imports System.Drawing
Imports System.Management
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class mForm
    Inherits System.Windows.Forms.Form

#Region "Déclaration varialbles"
    ''' <summary>
    ''' An NTAccount name follows the system language, while a SecurityIdentifier stays the same on
    ''' every language, so account lookups that must work on any system language go through the SID.
    ''' </summary>
    Dim Admin As NTAccount
    ''' <summary>
    ''' Each FileSystemAccessRule is immutable once built, so applying different rights needs a new
    ''' instance rather than changes to this one.
    ''' </summary>
    Dim fsRule As FileSystemAccessRule
    ''' <summary>
    ''' An open RegistryKey keeps its handle until it is closed or disposed, and reusing this field
    ''' without closing the earlier key leaves that handle open.
    ''' </summary>
    Dim cle As RegistryKey
    ''' <summary>
    ''' Dim at class level makes a field Private to mForm, unlike the Friend controls below, which
    ''' the whole assembly can reach. Typed as Object, this field holds any value, and a value type
    ''' stored in it is boxed. Using it as a number or a string needs a cast such as CInt or CStr,
    ''' which throws InvalidCastException when the stored value does not convert.
    ''' </summary>
    Dim valeur As Object
    ''' <summary>
    ''' A Long holds a 64-bit count, so tick-sized values such as DateTime.Ticks or a Stopwatch
    ''' timestamp fit without overflow. It reads 0 until something assigns it.
    ''' </summary>
    Dim _startTime As Long
    ''' <summary>
    ''' XmlReader reads forward only, so a document read through this field must be parsed in one
    ''' pass or reopened.
    ''' </summary>
    Dim doc As XmlReader
    ''' <summary>
    ''' StreamWriter is not thread-safe, so writes from more than one background worker must not
    ''' overlap on the same writer.
    ''' </summary>
    Dim logFile As StreamWriter
    ''' <summary>
    ''' Like logFile, each of these writers keeps its file open and buffers text until Flush, Close
    ''' or Dispose. Text written just before the program ends can be lost unless the writer is
    ''' closed. A second writer opened on the same path while one is still open fails with
    ''' IOException.
    ''' </summary>
    Dim logFileChoco As StreamWriter
    Dim logFileChocoP As StreamWriter
    ''' <summary>
    ''' Both counters start at 0, so any percentage built from them needs totalCheck above zero
    ''' first. The operator matters: with progressCheck = 3 and totalCheck = 4, 3 * 100 \ 4 gives
    ''' 75, while (3 \ 4) * 100 gives 0 because integer division truncates first.
    ''' BackgroundWorker.ReportProgress takes its percentage as an Integer.
    ''' </summary>
    Dim progressCheck As Integer
    Dim totalCheck As Integer
    ''' <summary>
    ''' Starts as Nothing until assigned, so calling a member such as Length or Trim on it before
    ''' then throws NullReferenceException. String.IsNullOrEmpty checks for both cases in one call.
    ''' </summary>
    Dim DefaultNotepad As String
#End Region

    ''' <summary>
    ''' An IContainer disposes every component added to it when it is disposed itself, so non-visual
    ''' components added to it need no separate cleanup. It stays Nothing until something assigns
    ''' it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods attach to these controls with Handles clauses, so renaming a field
    ''' also means renaming every Handles clause that names it.
    ''' </summary>
    Friend WithEvents mFormTheme As ryoSoft_Components.ryoSoftTheme
    Friend WithEvents tCtrlSettings As ryoSoft_Components.ryoSoftTabControl
    Friend WithEvents tCtrlSettings0About As TabPage
    Friend WithEvents tCtrlSettings2Settings As TabPage
    Friend WithEvents tCtrlSettings4Settings_lblCustomSelectR As Label
    Friend WithEvents tCtrlSettings4Settings_lblCustomSelect As Label
    Friend WithEvents tCtrlSettings4Settings_lblEnableCustomSelectR As Label
    Friend WithEvents tCtrlSettings4Settings_lblEnableCustomSelect As Label
    Friend WithEvents tCtrlSettings4Settings_lblDefSelectionR As Label
    Friend WithEvents tCtrlSettings4Settings_lblDefSelection As Label
    Friend WithEvents tCtrlSettings4Settings_lblLangForceR As Label
    Friend WithEvents tCtrlSettings4Settings_lblLangForce As Label
    Friend WithEvents tCtrlSettings4Settings_lblSettingsXML As Label
    Friend WithEvents tCtrlSettings4Settings_cbxLang As ryoSoft_Components.ryoSoftComboBox
    Friend WithEvents tCtrlSettings4Settings_lblLang As Label
    Friend WithEvents tCtrlSettings4Settings_lblDescription As Label
    Friend WithEvents tCtrlSettings2Update_lblUpdate As Label
    Friend WithEvents tCtrlSettings1About_lblLangageOS As Label
    Friend WithEvents tCtrlSettings1About_lblVersionLANNOREL As Label
    Friend WithEvents tCtrlSettings1About_pbxLogo As PictureBox
    Friend WithEvents tCtrlSettings1About_lblVersionOS As Label
    Friend WithEvents mFormTheme_btnOptions As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain As ryoSoft_Components.ryoSoftTabControl
    Friend WithEvents tCtrlMain1General As TabPage
    Friend WithEvents tCtrlMain2Composants As TabPage
    Friend WithEvents tCtrlMain3Fonctions As TabPage
    Friend WithEvents tCtrlMain4Autre As TabPage
    Friend WithEvents tCtrlMain5Modules As TabPage
    Friend WithEvents tCtrlMain6Win8 As TabPage
    Friend WithEvents tCtrlMain1General_grpSoftsIum As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain1General_chkOpenPlusPlus As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_chkSoftsIum As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_pbxWarning As PictureBox
    Friend WithEvents tCtrlMain1General_lblHome As Label
    Friend WithEvents tCtrlMain1General_grpShortcuts As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain1General_chkTakeOwnerShip As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_chkThisPCContextMenu As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_grpServices As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain1General_grpTweaks As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain1General_chkCustomReg As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_chkTweaksIum As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_chkPowerMenu As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_chkControlPanel As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain1General_rdbServicesMaximum As ryoSoft_Components.ryoSoftRadioBouton
    Friend WithEvents tCtrlMain1General_rdbServicesPrudence As ryoSoft_Components.ryoSoftRadioBouton
    Friend WithEvents tCtrlMain1General_rdbServicesMinimum As ryoSoft_Components.ryoSoftRadioBouton
    Friend WithEvents tCtrlMain1General_rdbServicesNone As ryoSoft_Components.ryoSoftRadioBouton
    ''' <summary>
    ''' A ToolStripStatusLabel is a ToolStripItem rather than a Control, so it has no Invoke of its
    ''' own. Changing its Text from a worker thread has to be marshalled through a Control such as
    ''' the StatusStrip holding it, or done in ProgressChanged or RunWorkerCompleted.
    ''' </summary>
    Friend WithEvents mFormTheme_StatusStrip As StatusStrip
    Friend WithEvents mFormTheme_ToolStripStatusLabel As ToolStripStatusLabel
    Friend WithEvents tCtrlMain3Fonctions_grpInterface As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain3Fonctions_chkDesktopThemes As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_grpTelemetrie As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain3Fonctions_chkDiagnosticOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkBrowserChoiceOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_grpSecurite As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain3Fonctions_chkStripMyRightsOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkWinDefOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkActionCenterOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_grpExtensions As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain3Fonctions_chkVisionneuseOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_grpFonctionnalites As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlSettings2Update_lblTime As Label
    Friend WithEvents tCtrlSettings2Update_lnkGetUpdate As ryoSoft_Components.ryoSoftLinkLabel
    Friend WithEvents tCtrlSettings2Update_lblInfos As Label
    Friend WithEvents tCtrlSettings2Update_pnlUpdate As Panel
    Friend WithEvents tCtrlSettings2Update_lblProgression As Label
    Friend WithEvents mFormTheme_btnHelp As ryoSoft_Components.ryoSoftButton
    ''' <summary>
    ''' One ToolTip component serves many controls, because SetToolTip stores a separate text for
    ''' each control passed to it. Passing Nothing as the text removes that control's tip.
    ''' </summary>
    Friend WithEvents mFormTheme_ToolTip As ToolTip
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user picks a file, and FileName holds the
    ''' chosen path only in that case. When a Filter is set, FilterIndex counts from 1, not 0.
    ''' </summary>
    Friend WithEvents mFormTheme_ofdOpenXML As OpenFileDialog
    Friend WithEvents tCtrlSettings1About_lblTraducteur As Label
    Friend WithEvents tCtrlSettings1About_lblTraduction As Label
    ''' <summary>
    ''' Each OpenFileDialog keeps its FileName between calls, so a later ShowDialog on the same
    ''' dialog starts with the previous choice filled in unless FileName is cleared.
    ''' </summary>
    Friend WithEvents mFormTheme_ofdMikit As OpenFileDialog
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so it must not touch the controls declared here
    ''' directly; ProgressChanged and RunWorkerCompleted run back on the UI thread when the worker
    ''' is started from it.
    ''' </summary>
    Friend WithEvents bgwMikit As System.ComponentModel.BackgroundWorker
    Friend WithEvents tCtrlMain5Modules_btnMikitSelectAll As Button
    Friend WithEvents tCtrlMain5Modules_btnMikitRemove As Button
    Friend WithEvents tCtrlMain5Modules_btnMikitDownload As Button
    Friend WithEvents tCtrlMain5Modules_btnMikitExplore As Button
    Friend WithEvents tCtrlMain5Modules_btnMikitAdd As Button
    Friend WithEvents tCtrlMain5Modules_btnMikitRemoveAll As Button
    ''' <summary>
    ''' A BackgroundWorker throws InvalidOperationException if RunWorkerAsync is called again while
    ''' it is still busy, so each step needs IsBusy to be false before it starts.
    ''' </summary>
    Friend WithEvents bgwInstall As System.ComponentModel.BackgroundWorker
    Friend WithEvents tCtrlMain2Composants_chkWMCOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkWMCOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkWMPOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkWMPOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkTabletPCOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkTabletPCOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkGamesOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkGamesOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkGadgetsOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain2Composants_chkGadgetsOn As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlSettings1About_lblLANNOREL As Label
    Friend WithEvents tCtrlSettings1About_lblLannorelAbout As Label
    Friend WithEvents tCtrlSettings1About_lnkGitHub As ryoSoft_Components.ryoSoftLinkLabel
    Friend WithEvents tCtrlSettings1About_pbxPayPal As PictureBox
    Friend WithEvents tCtrlSettings1About_pbxGitHub As PictureBox
    Friend WithEvents tCtrlSettings1About_pbxIKnet As PictureBox
    Friend WithEvents tCtrlMain5Modules_btnRefresh As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain3Fonctions_grpTelemetrieOther As ryoSoft_Components.ryoSoftGroupBox
    Friend WithEvents tCtrlMain3Fonctions_chkTelemNvidia As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkEnableScPowerShell As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain8W10 As TabPage
    ''' <summary>
    ''' In a CheckedListBox, checked and selected are separate states: CheckedItems lists ticked
    ''' entries while SelectedItems follows the highlight. With CheckOnClick false, a first click
    ''' only selects an entry. The ItemCheck event fires before the state changes, so CheckedItems
    ''' read inside that handler still shows the old state.
    ''' </summary>
    Friend WithEvents tCtrlMain8W10Apps_chklbxMAW10 As CheckedListBox
    Friend WithEvents tCtrlMain8W10_btnSearch As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain8W10_tbxSearch As ryoSoft_Components.ryoSoftTextBox
    Friend WithEvents tCtrlMain8W10_lblDescription As Label
    Friend WithEvents tCtrlMain8_btnSelectAll As Button
    Friend WithEvents tCtrlMain3Fonctions_chkConfidOff As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkBackgApps As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain4Autre_grpFirewall As ryoSoft_Components.ryoSoftGroupBox
    ''' <summary>
    ''' Items holds objects and shows each one by its ToString text, so an entry can carry more than
    ''' its displayed name. SetItemChecked takes an index, so checking an entry by value first needs
    ''' its position from Items.IndexOf.
    ''' </summary>
    Friend WithEvents tCtrlMain4Autre_chklbxFirewall As CheckedListBox
    Friend WithEvents tCtrlMain4Autre_btnRefreshFW As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain4Autre_btnExploreFW As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain4Autre_lblFirewallDescription As Label
    Friend WithEvents tCtrlMain4Autre_btnExportFW As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain4Autre_btnImportFW As ryoSoft_Components.ryoSoftButton
    ''' <summary>
    ''' When DoWork throws, the exception does not reach the form directly but arrives in
    ''' RunWorkerCompleted as e.Error. Reading e.Result in that case throws
    ''' TargetInvocationException.
    ''' </summary>
    Friend WithEvents bgwImportFW As System.ComponentModel.BackgroundWorker
    Friend WithEvents mForm_ImportFW As OpenFileDialog
    Friend WithEvents tCtrlMain4Autre_btnDeleteFW As ryoSoft_Components.ryoSoftButton
    ''' <summary>
    ''' A ContextMenuStrip opens for whichever control has it set as its ContextMenuStrip property.
    ''' Its SourceControl property tells the menu items which control was right-clicked.
    ''' </summary>
    Friend WithEvents FW_context_menu As ContextMenuStrip
    Friend WithEvents FW_Context_menu_delete As ToolStripMenuItem
    Friend WithEvents FW_Context_menu_edit As ToolStripMenuItem
    Friend WithEvents FW_Context_menu_rename As ToolStripMenuItem
    ''' <summary>
    ''' This menu is separate from FW_context_menu, so its edit, rename and delete items raise their
    ''' own Click events and need their own handlers, even though their names match.
    ''' </summary>
    Friend WithEvents HF_context_menu As ContextMenuStrip
    Friend WithEvents HF_Context_menu_edit As ToolStripMenuItem
    Friend WithEvents HF_Context_menu_rename As ToolStripMenuItem
    Friend WithEvents HF_Context_menu_delete As ToolStripMenuItem
    Friend WithEvents tCtrlMain4Autre_HF_btn_New As ryoSoft_Components.ryoSoftButton
    Friend WithEvents tCtrlMain1General_chkICC As ryoSoft_Components.ryoSoftCheckbox
    ''' <summary>
    ''' A PictureBox cannot take keyboard focus, so unlike a Button this one raises Click only from
    ''' the mouse and cannot be reached with Tab.
    ''' </summary>
    Friend WithEvents Btn_edit_REG As PictureBox
    Friend WithEvents tCtrlMain3Fonctions_chkTelemOffice As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain5Modules_lblModulesInfos As Label
    Friend WithEvents tCtrlMain1General_chkNPP As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents Button1 As Button
    Friend WithEvents LbInfoApps As Label
    Friend WithEvents tCtrlMain3Fonctions_chkStartOpFeatures As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain3Fonctions_chkSTM11 As ryoSoft_Components.ryoSoftCheckbox
    Friend WithEvents tCtrlMain8W10Apps_AddWebExp As ryoSoft_Components.ryoSoftButton
    Friend WithEvents LbLngs As Label

End Class
