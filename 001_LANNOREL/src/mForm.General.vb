Imports ryoSoft_Components
Imports System.IO
Imports System.Net
Imports System.Security.Principal
Imports System.Security.AccessControl

Partial Public Class mForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The built-in Administrators group is named by its well-known SID rather than by text. Form
    ''' load translates it to the local account name, so it works whatever the OS language.
    ''' </summary>
    Dim AdminSid As New SecurityIdentifier(WellKnownSidType.BuiltinAdministratorsSid, Nothing)
    Friend portablePath As String = Application.StartupPath & "\composants"
    Friend logsPath As String = Application.StartupPath & "\logs"
    ''' <summary>
    ''' Built from the SystemDrive environment variable, so it follows the drive Windows is
    ''' installed on.
    ''' </summary>
    Friend SScriptsPathtmp As String = Environment.GetEnvironmentVariable("SystemDrive") & "\Windows\Setup\Scripts\LANNOREL_tmp"
    Friend systemDrivePath As String = Environment.GetEnvironmentVariable("SystemDrive")
    Friend MyNameUser As String = Environment.GetEnvironmentVariable("USERNAME")
    ''' <summary>
    ''' Evaluated once when the form is built, so every use shares the same stamp. The pattern gives
    ''' year, month and day as six digits, a dash, then hour.minute.
    ''' </summary>
    Friend DateT As String = DateTime.Now.ToString("yyMMdd") & "-" & DateTime.Now.ToString("HH.mm")
    ''' <summary>
    ''' Major and minor parts only. For example, version 6.3 gives "6.3".
    ''' </summary>
    Dim osVersion As String = CStr(Environment.OSVersion.Version.Major) & "." & CStr(Environment.OSVersion.Version.Minor)
    Friend osVersionOS As String = My.Computer.Info.OSVersion

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub mForm_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        ' Token privileges are enabled before anything else at load. If any of them fails, a
        ' critical message is shown and the form is closed.
        If Not SetPrivilege.SetPrivileges Then
            MsgBox("(Error code: IK-00A) Une erreur est survenue, les droits ne sont pas assez élevés.", MsgBoxStyle.Critical, Me.Text)
            Me.Close()
        End If
        ' The Administrators account and a full-control Allow rule for it are built once here, for
        ' reuse when file access is changed.
        Admin = CType(AdminSid.Translate(GetType(NTAccount)), NTAccount)
        fsRule = New System.Security.AccessControl.FileSystemAccessRule(Admin, FileSystemRights.FullControl, AccessControlType.Allow)
        ' No delay and no animation, so Popup fires as soon as the pointer rests on a control.
        With mFormTheme_ToolTip
            .AutomaticDelay = 0
            .UseAnimation = False
            .UseFading = False
            .InitialDelay = 140
            .AutoPopDelay = 10
            .ReshowDelay = 130
            .ToolTipIcon = ToolTipIcon.Info
            .ToolTipTitle = "Tooltips"
        End With
        ' Each text here only registers the control with the tooltip. Hovering then raises Popup,
        ' which cancels the tip and shows the control's Tag in the status bar instead.
        mFormTheme_ToolTip.SetToolTip(mFormTheme_chkCreateRestorePoint, " ")
        mFormTheme_ToolTip.SetToolTip(mFormTheme_chkUACOn, " ")
        mFormTheme_ToolTip.SetToolTip(mFormTheme_btnInstall, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General, " " & Environment.NewLine & " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkSoftsIum, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_pbxWarning, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkOpenPlusPlus, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkICC, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkNPP, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkTweaksIum, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkCustomReg, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_rdbServicesNone, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_rdbServicesMinimum, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_rdbServicesPrudence, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_rdbServicesMaximum, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkThisPCContextMenu, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkTakeOwnerShip, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkControlPanel, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain1General_chkPowerMenu, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain2Composants, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkPrefetchOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkSuperfetchOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_pbxInfoSSD, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkCortanaOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkOneDriveOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkStartOpFeatures, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkVisionneuseOn, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkStripMyRightsOn, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkActionCenterOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkWinDefOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkEnableScPowerShell, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkDiagnosticOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkConfidOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkTelemNvidia, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkTelemOffice, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkBrowserChoiceOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkDesktopThemes, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain3Fonctions_chkSTM11, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre_grpInfosOEM, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre_grpDL_Hosts, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre_chkDNSOff, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre_grpFichierHosts, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain4Autre_grpFirewall, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlSettings4ExpertMode_chkNoLogLANNOREL, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain5Modules, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain4bChoco, " ")

        mFormTheme_ToolTip.SetToolTip(tCtrlMain6Win8, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain8W10, " ")
        mFormTheme_ToolTip.SetToolTip(tCtrlMain8W10Apps_AddWebExp, " ")

        'si Appli WebExp presente sur PC alors check List afficher
        Dim keyWordToRemove = "MicrosoftWindows.Client.WebExperience"
        ' The first item whose text contains the keyword is removed, the info label is recoloured
        ' and the add button is shown. Exit For straight after RemoveAt keeps the loop from
        ' reading the shifted indexes, since its upper bound was fixed before the removal.
        For I = 0 To (tCtrlMain8W10Apps_chklbxMAW10.Items.Count - 1)
            If tCtrlMain8W10Apps_chklbxMAW10.Items(I).ToString.Contains(keyWordToRemove) Then
                tCtrlMain8W10Apps_chklbxMAW10.Items.RemoveAt(I)
                LbInfoApps.ForeColor = Color.Pink
                tCtrlMain8W10Apps_AddWebExp.Visible = True
                Exit For
            End If
        Next

        ' The editor is the first of the two install paths that exists, or the system notepad
        ' otherwise. The trailing space lets callers append a quoted file path directly, as the
        ' REG edit button does.
        If File.Exists(systemDrivePath + "\Program Files (x86)\Notepad++\notepad++.exe") Then
            DefaultNotepad = systemDrivePath + "\Program Files (x86)\Notepad++\notepad++.exe "
        ElseIf File.Exists(systemDrivePath + "\Program Files\Notepad++\notepad++.exe") Then
            DefaultNotepad = systemDrivePath + "\Program Files\Notepad++\notepad++.exe "
        Else
            DefaultNotepad = "notepad.exe "
        End If
    End Sub
    Private Sub mForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
    End Sub
    Private Sub mForm_Theme_btnOptions_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnOptions.Click
        ' The settings panel slides only from its two rest positions. From 750 it moves left in 25
        ' steps of 30 pixels to 0, and back again. Refresh after each step shows the motion. Any
        ' other Left value matches no case and does nothing.
        Select Case tCtrlSettings.Left
            Case 750
                mFormTheme_btnOptions.Text = "↩"
                mFormTheme_MenuStrip.Visible = False
                Do
                    tCtrlSettings.Left = tCtrlSettings.Left - 30
                    Me.Refresh()
                Loop While tCtrlSettings.Left > 0
            Case 0
                mFormTheme_btnOptions.Text = "☰"
                mFormTheme_MenuStrip.Visible = True
                Do
                    tCtrlSettings.Left = tCtrlSettings.Left + 30
                    Me.Refresh()
                Loop While tCtrlSettings.Left < 750
        End Select
    End Sub
    ''' <summary>
    ''' Each menu's text is black while its dropdown is open and white once it closes.
    ''' </summary>
    Private Sub mFormTheme_tbarTools_DropDownClosed(sender As Object, e As EventArgs) Handles mFormTheme_tbarTools.DropDownClosed
        mFormTheme_tbarTools.ForeColor = Color.White
    End Sub
    Private Sub mFormTheme_tbarTools_DropDownOpened(sender As Object, e As EventArgs) Handles mFormTheme_tbarTools.DropDownOpened
        mFormTheme_tbarTools.ForeColor = Color.Black
    End Sub
    Private Sub mFormTheme_tbarSysprep_DropDownClosed(sender As Object, e As EventArgs) Handles mFormTheme_tbarSysprep.DropDownClosed
        mFormTheme_tbarSysprep.ForeColor = Color.White
    End Sub
    Private Sub mFormTheme_tbarSysprep_DropDownOpened(sender As Object, e As EventArgs) Handles mFormTheme_tbarSysprep.DropDownOpened
        mFormTheme_tbarSysprep.ForeColor = Color.Black
    End Sub
    Private Sub mFormTheme_tbarRegedit_DropDownClosed(sender As Object, e As EventArgs) Handles mFormTheme_tbarRegedit.DropDownClosed
        mFormTheme_tbarRegedit.ForeColor = Color.White
    End Sub
    Private Sub mFormTheme_tbarRegedit_DropDownOpened(sender As Object, e As EventArgs) Handles mFormTheme_tbarRegedit.DropDownOpened
        mFormTheme_tbarRegedit.ForeColor = Color.Black
    End Sub
    ''' <summary>
    ''' Each Mikit button takes the hover colour on MouseEnter and returns to white on MouseLeave.
    ''' </summary>
    Private Sub tCtrlMain5Modules_btnMikitDownload_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitDownload.MouseEnter
        tCtrlMain5Modules_btnMikitDownload.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitDownload_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitDownload.MouseLeave
        tCtrlMain5Modules_btnMikitDownload.ForeColor = Color.White
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitAdd_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitAdd.MouseEnter
        tCtrlMain5Modules_btnMikitAdd.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitAdd_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitAdd.MouseLeave
        tCtrlMain5Modules_btnMikitAdd.ForeColor = Color.White
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitSelectAll_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitSelectAll.MouseEnter
        tCtrlMain5Modules_btnMikitSelectAll.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitSelectAll_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitSelectAll.MouseLeave
        tCtrlMain5Modules_btnMikitSelectAll.ForeColor = Color.White
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitRemove_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitRemove.MouseEnter
        tCtrlMain5Modules_btnMikitRemove.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitRemove_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitRemove.MouseLeave
        tCtrlMain5Modules_btnMikitRemove.ForeColor = Color.White
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitRemoveAll_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitRemoveAll.MouseEnter
        tCtrlMain5Modules_btnMikitRemoveAll.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitRemoveAll_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitRemoveAll.MouseLeave
        tCtrlMain5Modules_btnMikitRemoveAll.ForeColor = Color.White
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitExplore_MouseEnter(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitExplore.MouseEnter
        tCtrlMain5Modules_btnMikitExplore.ForeColor = Color.FromArgb(102, 186, 116)
    End Sub
    Private Sub tCtrlMain5Modules_btnMikitExplore_MouseLeave(sender As Object, e As EventArgs) Handles tCtrlMain5Modules_btnMikitExplore.MouseLeave
        tCtrlMain5Modules_btnMikitExplore.ForeColor = Color.White
    End Sub
    ''' <summary>
    ''' The tip itself is always cancelled. The hovered control's name goes to the debug output and
    ''' its Tag text goes to the status label, which is where the help text is shown.
    ''' </summary>
    Private Sub mFormTheme_ToolTip_Popup(sender As Object, e As PopupEventArgs) Handles mFormTheme_ToolTip.Popup
        Debug.WriteLine(e.AssociatedControl.Name)
        mFormTheme_ToolStripStatusLabel.Text = e.AssociatedControl.Tag.ToString()
        e.Cancel = True
    End Sub
    ''' <summary>
    ''' Back and Next switch the same six controls to opposite states. The two lists must stay
    ''' mirrored so that each button undoes the other.
    ''' </summary>
    Private Sub mFormTheme_btnBack_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnBack.Click
        tCtrlMain.Visible = True
        mFormTheme_MenuStrip.Visible = True
        mFormTheme_btnOptions.Visible = True
        mFormTheme_btnNext.Visible = True
        mFormTheme_btnBack.Visible = False
        mFormTheme_pnlNext.Visible = False
    End Sub
    Private Sub mFormTheme_btnNext_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnNext.Click
        ' The status text is cleared so no hover help stays visible on the Next panel.
        mFormTheme_ToolStripStatusLabel.Text = vbNewLine
        tCtrlMain.Visible = False
        mFormTheme_MenuStrip.Visible = False
        mFormTheme_btnOptions.Visible = False
        mFormTheme_btnNext.Visible = False
        mFormTheme_btnBack.Visible = True
        mFormTheme_pnlNext.Visible = True
    End Sub
    Private Sub mFormTheme_btnShutdown_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnShutdown.Click
        ExitWindows.Execute(NativeMethods.ExitWindows.ShutDown, NativeMethods.ShutdownReason.MajorHardware)
    End Sub
    Private Sub mFormTheme_btnReboot_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnReboot.Click
        ExitWindows.Execute(NativeMethods.ExitWindows.Reboot, NativeMethods.ShutdownReason.MajorHardware)
    End Sub
    ''' <summary>
    ''' Only checkboxes that are direct children of ctrl are affected, not ones nested deeper.
    ''' Disabled boxes are left as they are. A box is set only when its state differs, so unchanged
    ''' boxes raise no CheckedChanged.
    ''' </summary>
    Private Sub checkAll(ByVal ctrl As System.Windows.Forms.Control, ByVal value As Boolean)
        For Each c As ryoSoftCheckbox In ctrl.Controls.OfType(Of ryoSoftCheckbox)()
            If c.Enabled AndAlso c.Checked <> value Then c.Checked = value
        Next
    End Sub
    Private Sub mFormTheme_tbarSelectionsDefaut_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarSelectionsDefaut.Click
        ' All choices are cleared before the XML is loaded, so anything the file does not set ends
        ' up unchecked. The clear handler is called with Nothing for sender and e because it uses
        ' neither.
        mFormTheme_tbarSelectionsClearAll_Click(Nothing, Nothing)
        xmlSettings.LoadXML(portablePath + "\selection_def.xml")
    End Sub
    Private Sub mFormTheme_tbarSelectionsCustom_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarSelectionsCustom.Click
        ' The clear and load run only after the dialog is confirmed with OK. Cancelling keeps the
        ' current choices.
        If mFormTheme_ofdOpenXML.ShowDialog = DialogResult.OK Then
            mFormTheme_tbarSelectionsClearAll_Click(Nothing, Nothing)
            xmlSettings.LoadXML(mFormTheme_ofdOpenXML.FileName)
        End If
    End Sub
    Private Sub mFormTheme_tbarSelectionsSelectAll_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarSelectionsSelectAll.Click
        For Each gb As ryoSoftGroupBox In tCtrlMain1General.Controls.OfType(Of ryoSoftGroupBox)()
            checkAll(gb, True)
        Next

        ' Select all also picks the Prudence services level. The OEM and no-log options are only
        ' turned on while they are enabled.
        tCtrlMain1General_rdbServicesPrudence.Checked = True

        For Each gb As ryoSoftGroupBox In tCtrlMain3Fonctions.Controls.OfType(Of ryoSoftGroupBox)()
            checkAll(gb, True)
        Next
        If tCtrlMain4Autre_rdbInfosOEMOn.Enabled = True Then tCtrlMain4Autre_rdbInfosOEMOn.Checked = True
        If tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Enabled = True Then tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Checked = True
    End Sub
    Private Sub mFormTheme_tbarSelectionsClearAll_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarSelectionsClearAll.Click
        For Each gb As ryoSoftGroupBox In tCtrlMain1General.Controls.OfType(Of ryoSoftGroupBox)()
            checkAll(gb, False)
        Next

        ' Clear all picks the None services level. Unlike select all, it sets OEM off and unchecks
        ' no-log whether or not those controls are enabled.
        tCtrlMain1General_rdbServicesNone.Checked = True

        For Each gb As ryoSoftGroupBox In tCtrlMain3Fonctions.Controls.OfType(Of ryoSoftGroupBox)()
            checkAll(gb, False)
        Next
        tCtrlMain4Autre_rdbInfosOEMOff.Checked = True
        tCtrlSettings4ExpertMode_chkNoLogLANNOREL.Checked = False
    End Sub
    Private Sub mFormTheme_tbarToolsMsConfig_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarToolsMsConfig.Click
        Process.Start("MSConfig")
    End Sub
    Private Sub mFormTheme_tbarToolsProgrammes_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarToolsProgrammes.Click
        Process.Start("appwiz.cpl")
    End Sub
    Private Sub mFormTheme_tbarToolsHBR_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarToolsHBR.Click
        ' The portable tool runs from the components folder if its file is there. Otherwise a
        ' message names the missing tool.
        If File.Exists(portablePath + "\bin\HBR\hbr.exe") Then
            Shell(portablePath + "\bin\HBR\hbr.exe", AppWinStyle.NormalFocus)
        Else
            ryoSoftMessageBox.ShowMessage(Me.mFormTheme, "HBR n'est pas présent dans le dossier « composants » !", "Erreur", ryoSoftMessageBox.Buttons.OK)
        End If
    End Sub
    Private Sub mFormTheme_tbarToolsDoubleDriver_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarToolsDoubleDriver.Click
        If File.Exists(portablePath + "\bin\doubledriver\dd.exe") Then
            Shell(portablePath + "\bin\doubledriver\dd.exe", AppWinStyle.NormalFocus)
        Else
            ryoSoftMessageBox.ShowMessage(Me.mFormTheme, "DoubleDriver n'est pas présent dans le dossier « composants » !", "Erreur", ryoSoftMessageBox.Buttons.OK)
        End If
    End Sub
    Private Sub mFormTheme_tbarSysprepEnableAdmin_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarSysprepEnableAdmin.Click
        ' The built-in account name depends on the OS language label: the French name when it
        ' starts with "fr", the English one otherwise. Shell waits for the command to finish
        ' before the session is logged off.
        If tCtrlSettings1About_lblLangageOS.Text.StartsWith("fr") Then
            Shell("net user administrateur /active:yes", AppWinStyle.Hide, True)
        Else
            Shell("net user administrator /active:yes", AppWinStyle.Hide, True)
        End If
        ExitWindows.Execute(NativeMethods.ExitWindows.LogOff, NativeMethods.ShutdownReason.MajorHardware)
    End Sub
    Private Sub mFormTheme_tbarRegeditDefaultProfil_Load_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarRegeditDefaultProfil_Load.Click
        Dim childProcess As Process = Nothing
        Dim psi As New ProcessStartInfo()
        psi.WindowStyle = ProcessWindowStyle.Hidden
        ' UseShellExecute must be True for the "runas" verb to ask for elevation. The script runs
        ' hidden and the handler waits for it to exit before opening the registry editor.
        psi.UseShellExecute = True
        psi.FileName = portablePath & "\bin\load.cmd"
        psi.Verb = "runas" 'ouvrir en administrateur
        childProcess = Process.Start(psi)
        childProcess.WaitForExit()
        If childProcess IsNot Nothing Then
            childProcess.Dispose()
        End If
        Shell("regedit.exe", AppWinStyle.NormalFocus) 'ouvrir le RegEdit
        ' The install button stays hidden while the default profile is loaded. The unload handler
        ' shows it again.
        mFormTheme_btnInstall.Visible = False
    End Sub
    Private Sub mFormTheme_tbarRegeditDefaultProfil_Unload_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarRegeditDefaultProfil_Unload.Click
        Dim childProcess As Process = Nothing
        Dim psi As New ProcessStartInfo()
        psi.WindowStyle = ProcessWindowStyle.Hidden
        psi.UseShellExecute = True
        psi.FileName = portablePath & "\bin\unload.cmd"
        psi.Verb = "runas" 'ouvrir en administrateur
        childProcess = Process.Start(psi)
        childProcess.WaitForExit()
        If childProcess IsNot Nothing Then
            childProcess.Dispose()
        End If
        mFormTheme_btnInstall.Visible = True
    End Sub
    Private Sub mFormTheme_tbarRstrui_Click(sender As Object, e As EventArgs) Handles mFormTheme_tbarRstrui.Click
        ' Opens the System Properties applet at page index 4.
        Shell("RunDll32.exe shell32.dll,Control_RunDLL sysdm.cpl,,4")
    End Sub
    Private Sub mFormTheme_btnHelp_Click(sender As Object, e As EventArgs) Handles mFormTheme_btnHelp.Click
        Process.Start("http://www.deploy-guide.example/portail/guide/")
    End Sub
    Private Sub tCtrlMain1General_chkSoftsIum_CheckedChanged(sender As Object, e As EventArgs) Handles tCtrlMain1General_chkSoftsIum.CheckedChanged
        ' Unchecking this box also clears the two options below it. Those handlers do nothing on
        ' False, so no loop follows.
        If tCtrlMain1General_chkSoftsIum.Checked = False Then
            tCtrlMain1General_chkOpenPlusPlus.Checked = False
            tCtrlMain1General_chkICC.Checked = False
        End If
    End Sub
    Private Sub tCtrlMain1General_chkOpenPlusPlus_CheckedChanged(sender As Object, e As EventArgs) Handles tCtrlMain1General_chkOpenPlusPlus.CheckedChanged
        ' Checking either dependent option also checks its parent box. Unchecking a dependent
        ' option leaves the parent as it is.
        If tCtrlMain1General_chkOpenPlusPlus.Checked = True Then
            tCtrlMain1General_chkSoftsIum.Checked = True
        End If
    End Sub
    Private Sub tCtrlMain1General_chkICC_CheckedChanged(sender As Object, e As EventArgs) Handles tCtrlMain1General_chkICC.CheckedChanged
        If tCtrlMain1General_chkICC.Checked = True Then
            tCtrlMain1General_chkSoftsIum.Checked = True
        End If
    End Sub
    Private Sub Btn_edit_REG_Click(sender As Object, e As EventArgs) Handles Btn_edit_REG.Click
        ' The file path is wrapped in double quotes so spaces in StartupPath survive. Shell waits
        ' until the editor is closed.
        Shell(DefaultNotepad + Chr(34) + Application.StartupPath + "\composants\reg\custom.reg" + Chr(34), AppWinStyle.MaximizedFocus, True)
    End Sub
    ''' <summary>
    ''' Only top-level files are deleted, then the folder itself. Directory.Delete without recursion
    ''' succeeds only once the folder is empty, and On Error Resume Next moves past any failing
    ''' step.
    ''' </summary>
    Function LannorelCleanTmp() As String
        If IO.Directory.Exists(SScriptsPathtmp) Then
            On Error Resume Next
            Dim chemin As String
            For Each chemin In System.IO.Directory.GetFiles(SScriptsPathtmp)
                System.IO.File.Delete(chemin)
            Next
            System.IO.Directory.Delete(SScriptsPathtmp)
        End If
    End Function

    Private Sub tCtrlMain4Autre_rdbInfosOEMOn_CheckedChanged(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_rdbInfosOEMOn.CheckedChanged
        ' The three OEM text boxes can be edited only while the On choice is checked. The Off
        ' handler disables them again.
        If tCtrlMain4Autre_rdbInfosOEMOn.Checked = True Then
            tCtrlMain4Autre_tbxManufacturer.Enabled = True
            tCtrlMain4Autre_tbxModel.Enabled = True
            tCtrlMain4Autre_tbxSupportURL.Enabled = True
        End If
    End Sub
    Private Sub tCtrlMain4Autre_rdbInfosOEMOff_CheckedChanged(sender As Object, e As EventArgs) Handles tCtrlMain4Autre_rdbInfosOEMOff.CheckedChanged
        If tCtrlMain4Autre_rdbInfosOEMOff.Checked = True Then
            tCtrlMain4Autre_tbxManufacturer.Enabled = False
            tCtrlMain4Autre_tbxModel.Enabled = False
            tCtrlMain4Autre_tbxSupportURL.Enabled = False
        End If
    End Sub
#Region "Hosts Update"
    ''' <summary>
    ''' One WebClient serves the whole life of the form, and the hosts download runs through it.
    ''' </summary>
    Private ReadOnly _webClient As New WebClient
    Private Sub tCtrlAdzHUpdate_lnkGetUpdate_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tCtrlAdzHUpdate_lnkGetUpdate.LinkClicked
        mFormTheme_btnNext.Visible = False
        ' Téléchargement (en cours)
        tCtrlAdzHUpdate_lnkGetUpdate.Enabled = False
        tCtrlAdzHUpdate_lnkGetUpdate.Text = "Wait..." ' Message de Téléchargement  [FR]
        ' Compter le temps de téléchargement  [FR]
        _startTime = DateTime.Now.Ticks
        ' Relier l'avancement de téléchargement  [FR]
        AddHandler _webClient.DownloadProgressChanged, AddressOf webClientDownloadProgressChanged
        ' Relier la fin de téléchargement  [FR]
        AddHandler _webClient.DownloadFileCompleted, AddressOf webClientDownloadFileCompletedHost
        ' Démarrer le téléchargement  [FR]
        _webClient.DownloadFileAsync(New Uri("http://www.hosts-lists.example/AdZHosts/FORADAWAY.txt"), Application.StartupPath + "\composants\hosts\AdZHosts.host")
    End Sub
    Private Sub tCtrlAdzH_lnkINFO_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles tCtrlAdzH_lnkINFO.LinkClicked
        Process.Start("https://sourceforge.net/projects/adzhosts/")
    End Sub
#End Region
    Private _updatePath As String = Application.StartupPath & "\update64.exe"
    ''' <summary>
    ''' These lists are created empty with the form and hold strings for their respective features.
    ''' </summary>
    Friend mikitList As New List(Of String)
    Friend hostsList As New List(Of String)
    Friend firewalllist As New List(Of String)
    Friend chocoList As New List(Of String)
End Class
