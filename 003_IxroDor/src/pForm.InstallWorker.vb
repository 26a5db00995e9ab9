Imports System.IO
Imports System.Runtime.InteropServices
Imports System.Threading
Imports Microsoft.Win32
Imports System.ComponentModel
Imports System.Net

Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs on the BackgroundWorker thread and works through the packages in a fixed order, each
    ''' block gated by e.Argument.Contains on its list label plus version. A block sets the status
    ''' label and progress bar through Me.Invoke, since the controls belong to the UI thread, then
    ''' downloads synchronously to its path field. Next it unpacks or runs the download, records the
    ''' version in the registry and removes its entry from CkSelect. The closing steps refresh the
    ''' count, re-enable the menus and may close the form.
    ''' </summary>
    Private Sub BCWPacksDL_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BCWPacksDL.DoWork
        ' Ticks count 100-nanosecond units; the stamp is taken as the worker starts.
        _startTime = DateTime.Now.Ticks
        ' The synchronous DownloadFile calls below simply block this thread until done. The
        ' asynchronous agent download near the end is the one that reports through these progress
        ' and completion handlers.
        AddHandler _webClient.DownloadFileCompleted, New AsyncCompletedEventHandler(AddressOf webClientDownloadFileCompleted)
        AddHandler _webClient.DownloadProgressChanged, New DownloadProgressChangedEventHandler(AddressOf webClientDownloadProgressChanged)

        ' This block comes before every block that shells out to the archive tool under Program
        ' Files by path.
        If e.Argument.Contains("7-Zip Console") Then
            Me.Invoke(Sub() LbStatut.Text = "7-Zip Console (requis) ")
            ' Value receives a string, which the late-bound conversion turns into an integer, "1"
            ' becoming 1. The values climb block by block until 100 is set at the end.
            Me.Invoke(Sub() ProgressBar.Value = "1")
            ' The worker thread stays here until the whole file is on disk, so the following steps
            ' always see a complete download.
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/upd7z.exe"), _update7zPath)
            Me.Invoke(Sub() ProgressBar.Value = "2")
            ' The installer is waited on before its file is deleted, since a running executable
            ' cannot be removed.
            Process.Start(_update7zPath).WaitForExit()
            If File.Exists(_update7zPath) Then File.Delete(_update7zPath)
            ' Removing the entry keeps CkSelect listing only what is still pending; the count
            ' shown at the end is read from it.
            Me.Invoke(Sub() CkSelect.Items.Remove("7-Zip Console"))
        End If

        If e.Argument.Contains("Reset All Settings") Then
            Me.Invoke(Sub() LbStatut.Text = "Reset All Settings")
            Me.Invoke(Sub() ProgressBar.Value = "1")
            ' Deleting the rule by name before adding it leaves one outbound block rule on
            ' repeated runs instead of a growing set of duplicates.
            Shell("cmd.exe /C netsh advfirewall firewall delete rule name=""CCleaner""", AppWinStyle.Hide, True)
            Shell("cmd.exe /C netsh advfirewall firewall add rule name=""CCleaner"" dir=out action=block program=" & systemDrivePath & "\Softs'Ium\CCleaner\CCleaner64.exe", AppWinStyle.Hide, True)
            If LbLngs.Text = "FR" Then
                ' The archive language follows LbLngs: "FR" gets the French archive, any other
                ' text the English one.
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updRASett_fr.7z"), _updateResetASett)
            Else
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updRASett_en.7z"), _updateResetASett)
            End If
            Me.Invoke(Sub() ProgressBar.Value = "2")
            ' Shell with True waits for the extraction to finish. -y answers yes to overwrite
            ' prompts, and -o takes the output folder joined without a space, quoted because the
            ' paths hold spaces and an apostrophe.
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateResetASett & """ -o""" & systemDrivePath & "\Softs'Ium""", AppWinStyle.Hide, True)
            Me.Invoke(Sub() CkSelect.Items.Remove("Reset All Settings"))
        End If
        If e.Argument.Contains("Links Start Menu") Then
            Me.Invoke(Sub() LbStatut.Text = "Links Start Menu")
            Me.Invoke(Sub() ProgressBar.Value = "1")
            If LbLngs.Text = "FR" Then
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updLnk_fr.7z"), _updateResetASett)
            Else
                _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updLnk_en.7z"), _updateResetASett)
            End If
            Me.Invoke(Sub() ProgressBar.Value = "1")
            ' Unpacks straight into the all-users Start Menu programs folder.
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateResetASett & """ -o""" & systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs""", AppWinStyle.Hide, True)
            Me.Invoke(Sub() CkSelect.Items.Remove("Links Start Menu"))
        End If

        If e.Argument.Contains("Tweaks LANNOREL " & TweaksLANNORELVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Tweaks LANNOREL " & TweaksLANNORELVers)
            Me.Invoke(Sub() ProgressBar.Value = "3")
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/twk_IxroDor.reg"), _updateTweaksLANNOREL)
            Select Case loadSettings.osVersionOS
                Case < "10.0.22000.0"

                Case Else
            End Select
            ' regedit /s imports the downloaded .reg file without a confirmation prompt, and the
            ' worker waits for the import to end.
            Process.Start("regedit.exe", "/s """ & _updateTweaksLANNOREL & """").WaitForExit()
            Me.Invoke(Sub() ProgressBar.Value = "3")
            Me.Invoke(Sub() CkSelect.Items.Remove("Tweaks LANNOREL " & TweaksLANNORELVers))
        End If

        If e.Argument.Contains("WITweaker " & loadSettings.WITVersWeb) Then
            Me.Invoke(Sub() LbStatut.Text = "WITweaker " & loadSettings.WITVersWeb)
            Me.Invoke(Sub() ProgressBar.Value = "3")
            _webClient.DownloadFile(New Uri("https://www.selrelia.net/updates/WITweaker/update_wit.exe"), _updateWITPath)
            ' Called with the executable's name before its files are replaced; each block that
            ' unpacks over an installed program makes this call first.
            KillHungProcess("WIT.exe")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateWITPath & """ -o""" & systemDrivePath & "\Softs'Ium\WITweaker""", AppWinStyle.Hide, True)
            Me.Invoke(Sub() ProgressBar.Value = "4")
            Me.Invoke(Sub() CkSelect.Items.Remove("WITweaker " & loadSettings.WITVersWeb))
        End If

        If e.Argument.Contains("AeroAdmin " & AeroAdminVers) Then
            ' Chr(160) is a non-breaking space, so the bar and the download address are never
            ' split across lines in the label.
            Me.Invoke(Sub() LbStatut.Text = "AeroAdmin |" & Chr(160) & AeroAdminURL)
            Me.Invoke(Sub() ProgressBar.Value = "4")
            ' The folder is created before this download, which is not unpacked afterwards.
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\AeroAdmin") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\AeroAdmin")
            End If
            _webClient.DownloadFile(New Uri(AeroAdminURL), _updateAeroAdmin)
            KillHungProcess("AeroAdmin.exe")
            Me.Invoke(Sub() ProgressBar.Value = "7")
            ' The version is written under HKEY_LOCAL_MACHINE in a value named after the package,
            ' only after the files are in place; writing there needs administrator rights.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "AeroAdmin", AeroAdminVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("AeroAdmin " & AeroAdminVers))
        End If

        If e.Argument.Contains("Autoruns " & AutorunsVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Autoruns |" & Chr(160) & AutorunsURL)
            Me.Invoke(Sub() ProgressBar.Value = "10")
            _webClient.DownloadFile(New Uri(AutorunsURL), _updateAutoruns)
            KillHungProcess("Autoruns.exe")
            Me.Invoke(Sub() ProgressBar.Value = "13")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateAutoruns & """ -o""" & systemDrivePath & "\Softs'Ium\Autoruns""", AppWinStyle.Hide, True)
            ' Same order as the other packages: the version value is written after extraction has
            ' finished, never before.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Autoruns", AutorunsVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Autoruns " & AutorunsVers))
        End If

        If e.Argument.Contains("CCleaner " & CCleanerVers) Then
            Me.Invoke(Sub() LbStatut.Text = "CCleaner |" & Chr(160) & CCleanerURL)
            Me.Invoke(Sub() ProgressBar.Value = "17")
            _webClient.DownloadFile(New Uri(CCleanerURL), _updateCCleaner)
            KillHungProcess("CCleaner64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "20")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateCCleaner & """ -o""" & systemDrivePath & "\Softs'Ium\CCleaner""", AppWinStyle.Hide, True)
            ' After unpacking, these folders and the other executable are removed, leaving the
            ' 64-bit executable that the firewall rule in the reset block names.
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
            Me.Invoke(Sub() CkSelect.Items.Remove("CCleaner " & CCleanerVers))
        End If

        If e.Argument.Contains("CCleanerWinApp " & CCleanerWinAppVers) Then
            Me.Invoke(Sub() LbStatut.Text = "CCleanerWinApp |" & Chr(160) & CCleanerWinAppURL)
            Me.Invoke(Sub() ProgressBar.Value = "23")
            _webClient.DownloadFile(New Uri(CCleanerWinAppURL), _updateCCleanerWinApp)
            KillHungProcess("CCleaner64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "26")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "CCleanerWinApp", CCleanerWinAppVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("CCleanerWinApp " & CCleanerWinAppVers))
        End If

        If e.Argument.Contains("Everything " & EverythingVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Everything |" & Chr(160) & EverythingURL)
            Me.Invoke(Sub() ProgressBar.Value = "29")
            _webClient.DownloadFile(New Uri(EverythingURL), _updateEverything)
            KillHungProcess("Everything.exe")
            Me.Invoke(Sub() ProgressBar.Value = "32")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateEverything & """ -o""" & systemDrivePath & "\Softs'Ium\Everything""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Everything", EverythingVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Everything " & EverythingVers))
        End If

        If e.Argument.Contains("Firewall App Blocker " & FABVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Firewall App Blocker |" & Chr(160) & FABURL)
            Me.Invoke(Sub() ProgressBar.Value = "35")
            _webClient.DownloadFile(New Uri(FABURL), _updateFAB)
            KillHungProcess("Fab_x64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "38")
            ' Unpacked into a temporary folder under portablePath. Only the 64-bit executable is
            ' copied over the installed one, with overwrite True, and the temporary folder is then
            ' deleted.
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateFAB & """ -o""" & portablePath & "\FabTmp""", AppWinStyle.Hide, True)
            My.Computer.FileSystem.CopyFile(portablePath & "\FabTmp\fab\Fab_x64.exe", systemDrivePath & "\Softs'Ium\FAB\Fab_x64.exe", True)
            If Directory.Exists(portablePath & "\FabTmp") Then
                Directory.Delete(portablePath & "\FabTmp", True)
            End If
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "FAB", FABVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Firewall App Blocker " & FABVers))
        End If

        If e.Argument.Contains("Greenshot " & GreenshotVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Greenshot |" & Chr(160) & GreenshotURL)
            Me.Invoke(Sub() ProgressBar.Value = "35")
            _webClient.DownloadFile(New Uri(GreenshotURL), _updateGreenshot)
            KillHungProcess("Greenshot.exe")
            Me.Invoke(Sub() ProgressBar.Value = "38")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateGreenshot & """ -o""" & systemDrivePath & "\Program Files\Greenshot""", AppWinStyle.Hide, True)
            ' These four plugin folders are deleted from the freshly unpacked tree, so every
            ' update removes them again.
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
            Me.Invoke(Sub() CkSelect.Items.Remove("Greenshot " & GreenshotVers))
        End If

        If e.Argument.Contains("HwInfo " & HwInfoVers) Then
            Me.Invoke(Sub() LbStatut.Text = "HwInfo |" & Chr(160) & HwInfoURL)
            Me.Invoke(Sub() ProgressBar.Value = "41")
            _webClient.DownloadFile(New Uri(HwInfoURL), _updateHwInfo)
            KillHungProcess("HwInfo64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "44")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateHwInfo & """ -o""" & systemDrivePath & "\Softs'Ium\HWiNFO""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "HwInfo", HwInfoVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("HwInfo " & HwInfoVers))
        End If

        If e.Argument.Contains("Process Explorer " & ProcexpVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Procexp |" & Chr(160) & ProcexpURL)
            Me.Invoke(Sub() ProgressBar.Value = "47")
            _webClient.DownloadFile(New Uri(ProcexpURL), _updateProcexp)
            KillHungProcess("procexp64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "50")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateProcexp & """ -o""" & systemDrivePath & "\Softs'Ium\ProcessExplorer""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Procexp", ProcexpVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Process Explorer " & ProcexpVers))
        End If

        If e.Argument.Contains("TCPView " & TcpvVers) Then
            Me.Invoke(Sub() LbStatut.Text = "TCPView |" & Chr(160) & TcpvURL)
            Me.Invoke(Sub() ProgressBar.Value = "53")
            _webClient.DownloadFile(New Uri(TcpvURL), _updateTcpv)
            KillHungProcess("tcpview64.exe")
            Me.Invoke(Sub() ProgressBar.Value = "56")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateTcpv & """ -o""" & systemDrivePath & "\Softs'Ium\TCPView""", AppWinStyle.Hide, True)
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Tcpv", TcpvVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("TCPView " & TcpvVers))
        End If

        If e.Argument.Contains("Notepad++ (x86) " & NotepadVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Notepad++ (x86) |" & Chr(160) & NotepadURL)
            Me.Invoke(Sub() ProgressBar.Value = "59")
            _webClient.DownloadFile(New Uri(NotepadURL), _updateNotepad)
            KillHungProcess("notepad++.exe")
            Me.Invoke(Sub() ProgressBar.Value = "64")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateNotepad & """ -o""" & systemDrivePath & "\Program Files (x86)\Notepad++""", AppWinStyle.Hide, True)
            ' The bundled updater folder and readme are removed after each extraction.
            If Directory.Exists(systemDrivePath & "\Program Files (x86)\Notepad++\updater") Then
                Directory.Delete(systemDrivePath & "\Program Files (x86)\Notepad++\updater", True)
            End If
            If File.Exists(systemDrivePath & "\Program Files (x86)\Notepad++\readme.txt") Then
                File.Delete(systemDrivePath & "\Program Files (x86)\Notepad++\readme.txt")
            End If
            ' Both shell extension DLLs are unregistered silently with /u /s. Any exception from
            ' starting them is swallowed, so the block still records the version and removes its
            ' entry.
            Try
                Dim InstallerProcess As Process = Process.Start("regsvr32.exe", "/u /s """ & systemDrivePath & "\Program Files (x86)\Notepad++\NppShell_06.dll""")
                InstallerProcess.WaitForExit()
                InstallerProcess = Process.Start("regsvr32.exe", "/u /s """ & systemDrivePath & "\Program Files (x86)\Notepad++\NppModernShell.dll""")
                InstallerProcess.WaitForExit()
            Catch ex As Exception
            End Try
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Notepad", NotepadVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Notepad++ (x86) " & NotepadVers))
        End If

        If e.Argument.Contains("Regedix " & RegedixVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Regedix |" & Chr(160) & RegedixURL)
            Me.Invoke(Sub() ProgressBar.Value = "69")
            ' When the desktop runtime folder is absent, the runtime entry is added to CkSelect;
            ' the runtime's own block comes later in this sequence.
            If Not Directory.Exists(systemDrivePath & "\Program Files\dotnet\shared\Microsoft.WindowsDesktop.App") Then
                Me.Invoke(Sub() CkSelect.Items.Add("MS .NET Desktop Runtime " & DotnetVers))
            End If
            KillHungProcess("Regedix.exe")
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\Regedix") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\Regedix")
            End If
            _webClient.DownloadFile(New Uri(RegedixURL), _updateRegedix)
            ' The shortcut and the registry writes share one Try, so a failure in the shortcut
            ' skips the version and shell-verb writes after it, while the entry is still removed.
            ' The last two writes add a shell verb under that class key whose icon and command
            ' both point at the program.
            Try
                CreateShortCut(systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Regedix")
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Regedix", RegedixVers)
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit", "icon", systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe")
                My.Computer.Registry.SetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit\command", "", systemDrivePath & "\Softs'Ium\Regedix\Regedix.exe")
            Catch ex As Exception
            End Try
            Me.Invoke(Sub() CkSelect.Items.Remove("Regedix " & RegedixVers))
        End If

        If e.Argument.Contains("Robust Backup " & RobustBackupVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Robust Backup |" & Chr(160) & RobustBackupURL)
            Me.Invoke(Sub() ProgressBar.Value = "73")
            _webClient.DownloadFile(New Uri(RobustBackupURL), _updateRobustBackup)
            Me.Invoke(Sub() ProgressBar.Value = "77")
            ' The output folder ends in a backslash inside the quotes; the unpacked files land in
            ' that folder.
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateRobustBackup & """ -o""" & systemDrivePath & "\Softs'Ium\RobustBackup\""", AppWinStyle.Hide, True)
            CreateShortCut(systemDrivePath & "\Softs'Ium\RobustBackup\RobustBackup.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Robust Backup")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "RobustBackup", RobustBackupVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Robust Backup " & RobustBackupVers))
        End If

        If e.Argument.Contains("Keepass " & KeepassVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Keepass |" & Chr(160) & KeepassURL)
            Me.Invoke(Sub() ProgressBar.Value = "79")
            _webClient.DownloadFile(New Uri(KeepassURL), _updateKeepass)
            Me.Invoke(Sub() ProgressBar.Value = "83")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateKeepass & """ -o""" & systemDrivePath & "\Softs'Ium\KeePass\""", AppWinStyle.Hide, True)
            If Not Directory.Exists(systemDrivePath & "\Softs'Ium\Keepass\Languages") Then
                Directory.CreateDirectory(systemDrivePath & "\Softs'Ium\Keepass\Languages")
            End If
            _webClient.DownloadFile(New Uri(KeepassLngFRURL), _updateKeepassLngFR)
            ' Each shortcut goes into the same program folder under the all-users Start Menu,
            ' after the files it targets are unpacked.
            CreateShortCut(systemDrivePath & "\Softs'Ium\Keepass\KeePass.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "KeePass")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "Keepass", KeepassVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Keepass " & KeepassVers))
        End If

        If e.Argument.Contains("Geek Uninstaller " & GeekUninstallVers) Then
            Me.Invoke(Sub() LbStatut.Text = "Geek Uninstaller |" & Chr(160) & GeekUninstallURL)
            Me.Invoke(Sub() ProgressBar.Value = "85")
            _webClient.DownloadFile(New Uri(GeekUninstallURL), _updateGeekUninstall)
            Me.Invoke(Sub() ProgressBar.Value = "87")
            Shell(systemDrivePath & "\Program Files\7-Zip\7z.exe x -y """ & _updateGeekUninstall & """ -o""" & systemDrivePath & "\Softs'Ium\GeekUninstall\""", AppWinStyle.Hide, True)
            CreateShortCut(systemDrivePath & "\Softs'Ium\GeekUninstall\geek.exe", systemDrivePath & "\ProgramData\Microsoft\Windows\Start Menu\Programs\Softs'Ium", "Geek Uninstaller")
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate", "GeekUninstall", GeekUninstallVers)
            Me.Invoke(Sub() CkSelect.Items.Remove("Geek Uninstaller " & GeekUninstallVers))
        End If

        If e.Argument.Contains("MS .NET Desktop Runtime " & DotnetVers) Then
            Me.Invoke(Sub() LbStatut.Text = "MS .NET Desktop Runtime |" & Chr(160) & DotnetURL)
            Me.Invoke(Sub() ProgressBar.Value = "89")
            _webClient.DownloadFile(New Uri(DotnetURL), _updateDotnet)
            ' The runtime installer runs quiet with no restart and is waited on. The entry is
            ' removed from both lists because it can come from the optional list as well as the
            ' main one.
            Shell(_updateDotnet & " /install /quiet /norestart", AppWinStyle.NormalFocus, True)
            Me.Invoke(Sub() CkSelect.Items.Remove("MS .NET Desktop Runtime " & DotnetVers))
            Me.Invoke(Sub() CkSelectOptional.Items.Remove("MS .NET Desktop Runtime " & DotnetVers))
        End If

        If e.Argument.Contains("MSEdgeRedirect " & MSEdgeRedirectVers) Then
            Me.Invoke(Sub() LbStatut.Text = "MSEdgeRedirect |" & Chr(160) & MSEdgeRedirectURL)
            _webClient.DownloadFile(New Uri(MSEdgeRedirectURL), _updateMSEdgeRedirect)
            KillHungProcess("MSEdgeRedirect.exe")
            Me.Invoke(Sub() ProgressBar.Value = "92")
            Me.Invoke(Sub() CkSelect.Items.Remove("MSEdgeRedirect " & MSEdgeRedirectVers))
        End If

        If e.Argument.Contains("Agent Softs'Ium Update " & SiumAgentVers) Then
            ' AgentUpdate is a string flag; the end of this method compares it with "true" to skip
            ' the automatic close.
            AgentUpdate = "true"
            Me.Invoke(Sub() LbStatut.Text = "Agent Softs'Ium Update ")
            Me.Invoke(Sub() ProgressBar.Value = "92")
            ' Unlike the others, this download is asynchronous and is started through Invoke on
            ' the UI thread. The worker therefore carries on without waiting, and the handlers
            ' attached at the start receive its progress and its end.
            Me.Invoke(Sub() _webClient.DownloadFileAsync(New Uri("https://www.selrelia.net/updates/SoftIum/5.0/updSIUM.exe"), _updatePath))
            Me.Invoke(Sub() CkSelect.Items.Remove("Agent Softs'Ium Update " & SiumAgentVers))
        End If

        ' Shows how many entries are left: two entries left gives "2 " followed by LabelMajDispo.
        Me.Invoke(Sub() LabelMajNbr.Text = CkSelect.Items.Count.ToString & " " & LabelMajDispo)
        Me.Invoke(Sub() ProgressBar.Value = "100")

        CleanDLPacks()

        ' The pause runs on the worker thread, so the window stays responsive while the status
        ' waits before switching to OK.
        Thread.Sleep(1500)
        Me.Invoke(Sub() LbStatut.Text = "OK")

        ' Invoke waits for ComptItemsMajDispo to finish on the UI thread before the menus are
        ' enabled again.
        Me.Invoke(New MethodInvoker(AddressOf ComptItemsMajDispo))

        ' The menu bar, install button and package group return to the user only after every
        ' selected block has run.
        Me.Invoke(Sub() PnMenusBar.Enabled = True)
        Me.Invoke(Sub() BtnInstallSium.Visible = True)
        Me.Invoke(Sub() GrpGestPack.Enabled = True)

        ' With the agent download still running, the method returns here, so the automatic close
        ' cannot shut the form during it.
        If AgentUpdate = "true" Then Return
        If CkAutoClose.Checked Then
            ' Waits two seconds on the worker thread, then closes through Invoke because Close
            ' must run on the UI thread.
            Thread.Sleep(2000)
            Me.Invoke(Sub() Me.Close())
        End If

    End Sub

End Class
