Imports System.ComponentModel
Imports System.Globalization
Imports System.IO
Imports System.Net
Imports Microsoft.Win32

Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Applies the language of the system, loads the advanced settings and the versions the lists
    ''' compare, then starts the update check in the background.
    ''' </summary>
    Private Sub pForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        If CultureInfo.CurrentUICulture.TwoLetterISOLanguageName = "fr" Then
            LbLngs.Text = "FR"
            Language.French()
        Else
            LbLngs.Text = "EN"
            Language.English()
        End If

        Dim OpenKeySU As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
        helpForm.CkUpdNPP.Checked = OpenKeySU Is Nothing OrElse OpenKeySU.GetValue("NppOFF") Is Nothing
        helpForm.CkUpdGShot.Checked = OpenKeySU Is Nothing OrElse OpenKeySU.GetValue("GShotOFF") Is Nothing

        ' The WITweaker entry is offered when the installed WIT.exe is older than the server's.
        Try
            loadSettings.WITVersWeb = New WebClient().DownloadString("https://www.selrelia.example/updates/WITweaker/vers.txt").Trim()
            Dim WITVersLocal As String = ""
            If File.Exists(systemDrivePath & "\Softs'Ium\WITweaker\WIT.exe") Then WITVersLocal = FileVersionInfo.GetVersionInfo(systemDrivePath & "\Softs'Ium\WITweaker\WIT.exe").ProductVersion
            loadSettings.WITVersIsUpdate = Not IsOlder(WITVersLocal, loadSettings.WITVersWeb)
        Catch ex As WebException
        End Try

        BCWLoadXML.RunWorkerAsync()
    End Sub

    ''' <summary>
    ''' Shown when the update server can't be reached: the language texts carry the no-connection
    ''' message.
    ''' </summary>
    Sub NoConnexionUI()
        If LbLngs.Text = "FR" Then Language.French() Else Language.English()
        OkUpdate()
    End Sub

    Private Sub BtnInstallSium_Click(sender As Object, e As EventArgs) Handles BtnInstallSium.Click
        PnMenusBar.Enabled = False
        BtnInstallSium.Visible = False
        GrpGestPack.Enabled = False
        BCWPacksVerifURL.RunWorkerAsync(CkSelect.CheckedItems.Cast(Of String).ToList())
    End Sub

    ''' <summary>
    ''' Before the download, VerifUrlDL asks the server for each ticked entry's file, on the UI
    ''' thread: an entry whose file is missing is reported in TBErrors and leaves the list.
    ''' </summary>
    Private Sub BCWPacksVerifURL_DoWork(sender As Object, e As DoWorkEventArgs) Handles BCWPacksVerifURL.DoWork
        Dim files As New Dictionary(Of String, String) From {
            {"7-Zip Console", "https://www.selrelia.net/updates/SoftIum/5.0/upd7z.exe"},
            {"Reset All Settings", "https://www.selrelia.net/updates/SoftIum/5.0/updRASett_" & LbLngs.Text.ToLower & ".7z"},
            {"Links Start Menu", "https://www.selrelia.net/updates/SoftIum/5.0/updLnk_" & LbLngs.Text.ToLower & ".7z"},
            {"Tweaks LANNOREL " & TweaksLANNORELVers, "https://www.selrelia.net/updates/SoftIum/5.0/twk_IxroDor.reg"},
            {"WITweaker " & loadSettings.WITVersWeb, "https://www.selrelia.net/updates/WITweaker/update_wit.exe"},
            {"AeroAdmin " & AeroAdminVers, AeroAdminURL}, {"Autoruns " & AutorunsVers, AutorunsURL},
            {"CCleaner " & CCleanerVers, CCleanerURL}, {"CCleanerWinApp " & CCleanerWinAppVers, CCleanerWinAppURL},
            {"Everything " & EverythingVers, EverythingURL}, {"Firewall App Blocker " & FABVers, FABURL},
            {"Greenshot " & GreenshotVers, GreenshotURL}, {"HwInfo " & HwInfoVers, HwInfoURL},
            {"Process Explorer " & ProcexpVers, ProcexpURL}, {"TCPView " & TcpvVers, TcpvURL},
            {"Notepad++ (x86) " & NotepadVers, NotepadURL}, {"Regedix " & RegedixVers, RegedixURL},
            {"Robust Backup " & RobustBackupVers, RobustBackupURL}, {"Keepass " & KeepassVers, KeepassURL},
            {"Geek Uninstaller " & GeekUninstallVers, GeekUninstallURL}, {"MS .NET Desktop Runtime " & DotnetVers, DotnetURL},
            {"MSEdgeRedirect " & MSEdgeRedirectVers, MSEdgeRedirectURL},
            {"Agent Softs'Ium Update " & SiumAgentVers, "https://www.selrelia.net/updates/SoftIum/5.0/updSIUM.exe"}}
        For Each entry In files
            If e.Argument.Contains(entry.Key) Then Me.Invoke(Sub() VerifUrlDL(entry.Value, entry.Key))
        Next
    End Sub

    Private Sub BCWPacksVerifURL_RunWorkerCompleted(sender As Object, e As RunWorkerCompletedEventArgs) Handles BCWPacksVerifURL.RunWorkerCompleted
        BCWPacksDL.RunWorkerAsync(CkSelect.CheckedItems.Cast(Of String).ToList())
    End Sub

    ''' <summary>
    ''' Runs the command through cmd.exe and copies its output, line by line, to ConsoleChocoWinget.
    ''' </summary>
    Sub CMDAutomate(command As String)
        procCMD = New Process()
        procCMD.StartInfo = New ProcessStartInfo("cmd.exe", "/C " & command) With {.UseShellExecute = False, .RedirectStandardOutput = True, .CreateNoWindow = True}
        procCMD.Start()
        Do Until procCMD.StandardOutput.EndOfStream
            Dim line As String = procCMD.StandardOutput.ReadLine()
            Me.Invoke(Sub() ConsoleChocoWinget.AppendText(line & vbCrLf))
        Loop
        procCMD.WaitForExit()
    End Sub

    ''' <summary>
    ''' Once the named process has ended, the upgrade is over: the window can close again.
    ''' </summary>
    Sub CheckIfRunning(name As String)
        If Process.GetProcessesByName(name).Length = 0 Then
            TimerInstallApps.Stop()
            Wait = False
            TabControl.Enabled = True
            BtnInstallApps.Visible = True
            LbStatut.Text = "OK"
        End If
    End Sub

    Private Sub webClientDownloadProgressChanged(sender As Object, e As DownloadProgressChangedEventArgs)
        ProgressBar.Value = e.ProgressPercentage
        Dim elapsed As Long = DateTime.Now.Ticks - _startTime
        Dim timeLeft As TimeSpan = TimeSpan.FromTicks(If(e.BytesReceived > 0, elapsed * (e.TotalBytesToReceive - e.BytesReceived) \ e.BytesReceived, 0))
        tCtrlSettings2Update_lblTime.Text = tCtrlSettings2Update_lblTime.Tag & timeLeft.ToString("hh\:mm\:ss")
        tCtrlSettings2Update_lblProgression.Text = e.BytesReceived \ 1024 & tCtrlSettings2Update_lblProgression.Tag & e.TotalBytesToReceive \ 1024 & " Ko"
        tCtrlSettings2Update_lblTime.Visible = True
        tCtrlSettings2Update_lblProgression.Visible = True
    End Sub

    ''' <summary>
    ''' The agent is the only file downloaded asynchronously: once it is there, it is started.
    ''' </summary>
    Private Sub webClientDownloadFileCompleted(sender As Object, e As AsyncCompletedEventArgs)
        tCtrlSettings2Update_lblTime.Visible = False
        tCtrlSettings2Update_lblProgression.Visible = False
        If AgentUpdate = "true" AndAlso e.Error Is Nothing Then Process.Start(_updatePath)
    End Sub

End Class
