Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Net

Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    Private Sub BCWPacksDL_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BCWPacksDL.DoWork
        _startTime = DateTime.Now.Ticks
        AddHandler _webClient.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf webClientDownloadFileCompleted)
        AddHandler _webClient.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf webClientDownloadProgressChanged)

        If CkSelect.CheckedItems.Contains("7-Zip Console") Then
            LbStatut.Text = "7-Zip Console (requis) "
            ProgressBar.Value = "1"
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/upd7z.exe"), _update7zPath)
            ProgressBar.Value = "2"
            Process.Start(_update7zPath)
            Thread.Sleep(2400)
            If File.Exists(_update7zPath) Then File.Delete(_update7zPath)
            CkSelect.Items.Remove("7-Zip Console")
        End If

        If CkSelect.CheckedItems.Contains("Reset All Settings") Then
            LbStatut.Text = "Reset All Settings"
            ProgressBar.Value = "1"
            Shell("cmd.exe /C netsh advfirewall firewall delete rule name=""CCleaner""", AppWinStyle.Hide, True)
            Shell("cmd.exe /C netsh advfirewall firewall add rule name=""CCleaner"" dir=out action=block program=" & systemDrivePath & "\Softs'Ium\CCleaner\CCleaner64.exe", AppWinStyle.Hide, True)
            If LbLngs.Text = "FR" Then
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updRASett_fr.7z"), _updateResetASett)
            Else
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updRASett_en.7z"), _updateResetASett)
            End If
            ProgressBar.Value = "2"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateResetASett & """ -o""" & systemDrivePath & "\Softs'Ium""", AppWinStyle.Hide, True)
            CkSelect.Items.Remove("Reset All Settings")
        End If
        If CkSelect.CheckedItems.Contains("Links Start Menu") Then
            LbStatut.Text = "Links Start Menu"
            ProgressBar.Value = "1"
            If LbLngs.Text = "FR" Then
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updLnk_fr.7z"), _updateResetASett)
            Else
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updLnk_en.7z"), _updateResetASett)
            End If
            ProgressBar.Value = "1"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateResetASett & """ -o""" & systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs""", AppWinStyle.Hide, True)
            CkSelect.Items.Remove("Links Start Menu")
        End If

        If CkSelect.CheckedItems.Contains("Tweaks LANNOREL " & TweaksLANNORELVers) Then
            LbStatut.Text = "Tweaks LANNOREL " & TweaksLANNORELVers
            ProgressBar.Value = "3"
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/twk_IxroDor.reg"), _updateTweaksLANNOREL)
            Select Case loadSettings.osVersionOS
                Case < "10.0.22000.0"

                Case Else
            End Select
            Dim InstallerProcess As Process = Process.Start("regedit.exe", "/s """ & _updateTweaksLANNOREL & """")
            InstallerProcess.WaitForExit()
            ProgressBar.Value = "3"
            CkSelect.Items.Remove("Tweaks LANNOREL " & TweaksLANNORELVers)
        End If

        If CkSelect.CheckedItems.Contains("WITweaker " & loadSettings.WITVersWeb) Then
            LbStatut.Text = "WITweaker " & loadSettings.WITVersWeb
            ProgressBar.Value = "3"
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/WITweaker/update_wit.exe"), _updateWITPath)
            KillHungProcess("WIT.exe")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateWITPath & """ -o""" & systemDrivePath & "\Softs'Ium\WITweaker""", AppWinStyle.Hide, True)
            ProgressBar.Value = "4"
            CkSelect.Items.Remove("WITweaker " & loadSettings.WITVersWeb)
        End If

        If CkSelect.CheckedItems.Contains("AeroAdmin " & AeroAdminVers) Then
            LbStatut.Text = "AeroAdmin |" & Chr(160) & AeroAdminURL
            ProgressBar.Value = "4"
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\AeroAdmin") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\AeroAdmin")
            End If
            _webClient.DownloadFile(New Uri(AeroAdminURL), _updateAeroAdmin)
            KillHungProcess("AeroAdmin.exe")
            ProgressBar.Value = "7"
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "AeroAdmin", AeroAdminVers)
            CkSelect.Items.Remove("AeroAdmin " & AeroAdminVers)
        End If

        If CkSelect.CheckedItems.Contains("Autoruns " & AutorunsVers) Then
            LbStatut.Text = "Autoruns |" & Chr(160) & AutorunsURL
            ProgressBar.Value = "10"
            _webClient.DownloadFile(New Uri(AutorunsURL), _updateAutoruns)
            KillHungProcess("Autoruns.exe")
            ProgressBar.Value = "13"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateAutoruns & """ -o""" & systemDrivePath & "\Softs'Ium\Autoruns""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Autoruns", AutorunsVers)
            CkSelect.Items.Remove("Autoruns " & AutorunsVers)
        End If

        If CkSelect.CheckedItems.Contains("CCleaner " & CCleanerVers) Then
            LbStatut.Text = "CCleaner |" & Chr(160) & CCleanerURL
            ProgressBar.Value = "17"
            _webClient.DownloadFile(New Uri(CCleanerURL), _updateCCleaner)
            KillHungProcess("CCleaner64.exe")
            ProgressBar.Value = "20"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateCCleaner & """ -o""" & systemDrivePath & "\Softs'Ium\CCleaner""", AppWinStyle.Hide, True)
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\DATA") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\DATA", True)
            End If
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\LOG") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\LOG", True)
            End If
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\Setup") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\Setup", True)
            End If
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\Lang") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\Lang", True)
            End If
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\x64") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\x64", True)
            End If
            If Directory.Exists(systemDrivePath & "\Softs'Ium\CCleaner\x86") Then
                Directory.Delete(systemDrivePath & "\Softs'Ium\CCleaner\x86", True)
            End If
            If File.Exists(systemDrivePath & "\Softs'Ium\CCleaner\CCleaner.exe") Then
                File.Delete(systemDrivePath & "\Softs'Ium\CCleaner\CCleaner.exe")
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "CCleaner", CCleanerVers)
            CkSelect.Items.Remove("CCleaner " & CCleanerVers)
        End If

        If CkSelect.CheckedItems.Contains("CCleanerWinApp " & CCleanerWinAppVers) Then
            LbStatut.Text = "CCleanerWinApp |" & Chr(160) & CCleanerWinAppURL
            ProgressBar.Value = "23"
            _webClient.DownloadFile(New Uri(CCleanerWinAppURL), _updateCCleanerWinApp)
            KillHungProcess("CCleaner64.exe")
            ProgressBar.Value = "26"
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "CCleanerWinApp", CCleanerWinAppVers)
            CkSelect.Items.Remove("CCleanerWinApp " & CCleanerWinAppVers)
        End If

        If CkSelect.CheckedItems.Contains("Everything " & EverythingVers) Then
            LbStatut.Text = "Everything |" & Chr(160) & EverythingURL
            ProgressBar.Value = "29"
            _webClient.DownloadFile(New Uri(EverythingURL), _updateEverything)
            KillHungProcess("Everything.exe")
            ProgressBar.Value = "32"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateEverything & """ -o""" & systemDrivePath & "\Softs'Ium\Everything""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Everything", EverythingVers)
            CkSelect.Items.Remove("Everything " & EverythingVers)
        End If

        If CkSelect.CheckedItems.Contains("Firewall App Blocker " & FABVers) Then
            LbStatut.Text = "Firewall App Blocker |" & Chr(160) & FABURL
            ProgressBar.Value = "35"
            _webClient.DownloadFile(New Uri(FABURL), _updateFAB)
            KillHungProcess("Fab_x64.exe")
            ProgressBar.Value = "38"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateFAB & """ -o""" & portablePath & "\FabTmp""", AppWinStyle.Hide, True)
            My.Computer.FileSystem.CopyFile(portablePath & "\FabTmp\fab\Fab_x64.exe", systemDrivePath & "\Softs'Ium\FAB\Fab_x64.exe", True)
            If Directory.Exists(portablePath & "\FabTmp") Then
                Directory.Delete(portablePath & "\FabTmp", True)
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "FAB", FABVers)
            CkSelect.Items.Remove("Firewall App Blocker " & FABVers)
        End If

        If CkSelect.CheckedItems.Contains("Greenshot " & GreenshotVers) Then
            LbStatut.Text = "Greenshot |" & Chr(160) & GreenshotURL
            ProgressBar.Value = "35"
            _webClient.DownloadFile(New Uri(GreenshotURL), _updateGreenshot)
            KillHungProcess("Greenshot.exe")
            ProgressBar.Value = "38"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateGreenshot & """ -o""" & systemDrivePath & "\Program Files\Greenshot""", AppWinStyle.Hide, True)
            If Directory.Exists(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotExternalCommandPlugin") Then
                Directory.Delete(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotExternalCommandPlugin", True)
            End If
            If Directory.Exists(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotImgurPlugin") Then
                Directory.Delete(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotImgurPlugin", True)
            End If
            If Directory.Exists(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotOCRPlugin") Then
                Directory.Delete(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotOCRPlugin", True)
            End If
            If Directory.Exists(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotOfficePlugin") Then
                Directory.Delete(systemDrivePath & "\Program Files\Greenshot\Plugins\GreenshotOfficePlugin", True)
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Greenshot", GreenshotVers)
            CkSelect.Items.Remove("Greenshot " & GreenshotVers)
        End If

        If CkSelect.CheckedItems.Contains("HwInfo " & HwInfoVers) Then
            LbStatut.Text = "HwInfo |" & Chr(160) & HwInfoURL
            ProgressBar.Value = "41"
            _webClient.DownloadFile(New Uri(HwInfoURL), _updateHwInfo)
            KillHungProcess("HwInfo64.exe")
            ProgressBar.Value = "44"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateHwInfo & """ -o""" & systemDrivePath & "\Softs'Ium\HWiNFO""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "HwInfo", HwInfoVers)
            CkSelect.Items.Remove("HwInfo " & HwInfoVers)
        End If

        If CkSelect.CheckedItems.Contains("Process Explorer " & ProcexpVers) Then
            LbStatut.Text = "Procexp |" & Chr(160) & ProcexpURL
            ProgressBar.Value = "47"
            _webClient.DownloadFile(New Uri(ProcexpURL), _updateProcexp)
            KillHungProcess("procexp64.exe")
            ProgressBar.Value = "50"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateProcexp & """ -o""" & systemDrivePath & "\Softs'Ium\ProcessExplorer""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Procexp", ProcexpVers)
            CkSelect.Items.Remove("Process Explorer " & ProcexpVers)
        End If

        If CkSelect.CheckedItems.Contains("TCPView " & TcpvVers) Then
            LbStatut.Text = "TCPView |" & Chr(160) & TcpvURL
            ProgressBar.Value = "53"
            _webClient.DownloadFile(New Uri(TcpvURL), _updateTcpv)
            KillHungProcess("tcpview64.exe")
            ProgressBar.Value = "56"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateTcpv & """ -o""" & systemDrivePath & "\Softs'Ium\TCPView""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Tcpv", TcpvVers)
            CkSelect.Items.Remove("TCPView " & TcpvVers)
        End If

        If CkSelect.CheckedItems.Contains("Notepad++ (x86) " & NotepadVers) Then
            LbStatut.Text = "Notepad++ (x86) |" & Chr(160) & NotepadURL
            ProgressBar.Value = "59"
            _webClient.DownloadFile(New Uri(NotepadURL), _updateNotepad)
            KillHungProcess("notepad++.exe")
            ProgressBar.Value = "64"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateNotepad & """ -o""" & systemDrivePath & "\Program Files (x86)\Notepad++""", AppWinStyle.Hide, True)
            If Directory.Exists(systemDrivePath & "\Program Files (x86)\Notepad++\updater") Then
                Directory.Delete(systemDrivePath & "\Program Files (x86)\Notepad++\updater", True)
            End If
            If File.Exists(systemDrivePath & "\Program Files (x86)\Notepad++\readme.txt") Then
                File.Delete(systemDrivePath & "\Program Files (x86)\Notepad++\readme.txt")
            End If
            On Error Resume Next
            Dim InstallerProcess As Process = Process.Start("regsvr32.exe", "/u /s """ & systemDrivePath & "\Program Files (x86)\Notepad++\NppShell_06.dll""")
            InstallerProcess.WaitForExit()
            On Error Resume Next
            InstallerProcess = Process.Start("regsvr32.exe", "/u /s """ & systemDrivePath & "\Program Files (x86)\Notepad++\NppModernShell.dll""")
            InstallerProcess.WaitForExit()
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Notepad", NotepadVers)
            CkSelect.Items.Remove("Notepad++ (x86) " & NotepadVers)
        End If

        If CkSelect.CheckedItems.Contains("Regedix " & RegedixVers) Then
            LbStatut.Text = "Regedix |" & Chr(160) & RegedixURL
            ProgressBar.Value = "69"
            On Error Resume Next
            If Not Directory.Exists(systemDrivePath & "\Program Files\dotnet\shared\Microsoft.WindowsDesktop.App") Then
                CkSelect.Items.Add("MS .NET Desktop Runtime " & DotnetVers)
            End If
            KillHungProcess("Regedix.exe")
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\Regedix") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\Regedix")
            End If
            _webClient.DownloadFile(New Uri(RegedixURL), _updateRegedix)
            CreateShortCut(systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Regedix")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Regedix", RegedixVers)
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit", "icon", systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe")
            My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit\command", "", systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe")
            CkSelect.Items.Remove("Regedix " & RegedixVers)
        End If

        If CkSelect.CheckedItems.Contains("Robust Backup " & RobustBackupVers) Then
            LbStatut.Text = "Robust Backup |" & Chr(160) & RobustBackupURL
            ProgressBar.Value = "73"
            _webClient.DownloadFile(New Uri(RobustBackupURL), _updateRobustBackup)
            ProgressBar.Value = "77"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateRobustBackup & """ -o""" & systemDrivePath & "\Softs'Ium\RobustBackup\""", AppWinStyle.Hide, True)
            CreateShortCut(systemDrivePath & "\Softs'Ium\RobustBackup\RobustBackup.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Robust Backup")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "RobustBackup", RobustBackupVers)
            CkSelect.Items.Remove("Robust Backup " & RobustBackupVers)
        End If

        If CkSelect.CheckedItems.Contains("Keepass " & KeepassVers) Then
            LbStatut.Text = "Keepass |" & Chr(160) & KeepassURL
            ProgressBar.Value = "79"
            _webClient.DownloadFile(New Uri(KeepassURL), _updateKeepass)
            ProgressBar.Value = "83"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateKeepass & """ -o""" & systemDrivePath & "\Softs'Ium\KeePass\""", AppWinStyle.Hide, True)
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\Keepass\Languages") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\Keepass\Languages")
            End If
            _webClient.DownloadFile(New Uri(KeepassLngFRURL), _updateKeepassLngFR)
            CreateShortCut(systemDrivePath & "\Softs'Ium\Keepass\KeePass.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "KeePass")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Keepass", KeepassVers)
            CkSelect.Items.Remove("Keepass " & KeepassVers)
        End If

        If CkSelect.CheckedItems.Contains("Geek Uninstaller " & GeekUninstallVers) Then
            LbStatut.Text = "Geek Uninstaller |" & Chr(160) & GeekUninstallURL
            ProgressBar.Value = "85"
            _webClient.DownloadFile(New Uri(GeekUninstallURL), _updateGeekUninstall)
            ProgressBar.Value = "87"
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateGeekUninstall & """ -o""" & systemDrivePath & "\Softs'Ium\GeekUninstall\""", AppWinStyle.Hide, True)
            CreateShortCut(systemDrivePath & "\Softs'Ium\GeekUninstall\geek.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Geek Uninstaller")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "GeekUninstall", GeekUninstallVers)
            CkSelect.Items.Remove("Geek Uninstaller " & GeekUninstallVers)
        End If

        If CkSelect.CheckedItems.Contains("MS .NET Desktop Runtime " & DotnetVers) Then
            LbStatut.Text = "MS .NET Desktop Runtime |" & Chr(160) & DotnetURL
            ProgressBar.Value = "89"
            _webClient.DownloadFile(New Uri(DotnetURL), _updateDotnet)
            Shell(_updateDotnet & " /install /quiet /norestart", AppWinStyle.NormalFocus, True)
            CkSelect.Items.Remove("MS .NET Desktop Runtime " & DotnetVers)
            CkSelectOptional.Items.Remove("MS .NET Desktop Runtime " & DotnetVers)
        End If

        If CkSelect.CheckedItems.Contains("MSEdgeRedirect " & MSEdgeRedirectVers) Then
            LbStatut.Text = "MSEdgeRedirect |" & Chr(160) & MSEdgeRedirectURL
            _webClient.DownloadFile(New Uri(MSEdgeRedirectURL), _updateMSEdgeRedirect)
            KillHungProcess("MSEdgeRedirect.exe")
            ProgressBar.Value = "92"
            CkSelect.Items.Remove("MSEdgeRedirect " & MSEdgeRedirectVers)
        End If

        If CkSelect.CheckedItems.Contains("Agent Softs'Ium Update " & SiumAgentVers) Then
            AgentUpdate = "true"
            LbStatut.Text = "Agent Softs'Ium Update "
            ProgressBar.Value = "92"
            _webClient.DownloadFileAsync(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updSIUM.exe"), _updatePath)
            CkSelect.Items.Remove("Agent Softs'Ium Update " & SiumAgentVers)
        End If

        LabelMajNbr.Text = CkSelect.Items.Count.ToString & " " & LabelMajDispo
        ProgressBar.Value = "100"

        CleanDLPacks()

        Thread.Sleep(1500)
        LbStatut.Text = "OK"

        ComptItemsMajDispo()

        PnMenusBar.Enabled = True
        BtnInstallSium.Visible = True
        GrpGestPack.Enabled = True

        If AgentUpdate = "true" Then Return
        If CkAutoClose.Checked Then
            Thread.Sleep(2000)
            Me.Close()
        End If

    End Sub

End Class
