Imports System.ComponentModel
Imports ryoSoft_Components

Partial Public Class mForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one step per option that GetTotalCheck counts, in its order. Each step reports "√ " and
    ''' the option's text to ProgressChanged, which writes the log; a failed step reports "× " with
    ''' its error and the worker goes on.
    ''' </summary>
    Private Sub bgwInstall_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwInstall.DoWork
        IO.Directory.CreateDirectory(logsPath)
        logFile = New IO.StreamWriter(logsPath & "\LANNOREL." & My.Computer.Name & "_" & DateT & ".log", True)
        totalCheck = GetTotalCheck()
        progressCheck = 0

        If mFormTheme_chkCreateRestorePoint.Checked Then InstallStep(mFormTheme_chkCreateRestorePoint.Text, Sub() RunScript("Checkpoint-Computer -Description LANNOREL -RestorePointType MODIFY_SETTINGS"))

        ' UAC is turned off for the install; RunWorkerCompleted turns it back on when asked.
        InstallStep("UAC : EnableLUA = 0", Sub()
                                                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "EnableLUA", 0)
                                                If osVersion = "10.0" Then My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Policies\System", "ConsentPromptBehaviorAdmin", 0)
                                            End Sub)

        For Each tab As TabPage In {tCtrlMain1General, tCtrlMain2Composants, tCtrlMain3Fonctions}
            For Each grb As ryoSoftGroupBox In tab.Controls.OfType(Of ryoSoftGroupBox)()
                For Each c As Control In grb.Controls
                    If (TypeOf c Is ryoSoftCheckbox OrElse TypeOf c Is ryoSoftRadioBouton) AndAlso CObj(c).Checked Then
                        InstallStep(If(tab Is tCtrlMain2Composants, grb.Text & " : ", "") & c.Text, Sub() InstallOption(c))
                    End If
                Next
            Next
        Next

        ' Autre : Logs UI, the OEM information as chosen on the tab.
        InstallStep(tCtrlMain4Autre_grpInfosOEM.Text & " : " & If(tCtrlMain4Autre_rdbInfosOEMOn.Checked, tCtrlMain4Autre_rdbInfosOEMOn.Text, tCtrlMain4Autre_rdbInfosOEMOff.Text), Sub()
            If tCtrlMain4Autre_rdbInfosOEMOn.Checked Then
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Manufacturer", tCtrlMain4Autre_tbxManufacturer.Text)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Model", tCtrlMain4Autre_tbxModel.Text)
                My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "SupportURL", tCtrlMain4Autre_tbxSupportURL.Text)
            End If
        End Sub)

        For Each grb As ryoSoftGroupBox In tCtrlMain4Autre.Controls.OfType(Of ryoSoftGroupBox)()
            For Each c As ryoSoftCheckbox In grb.Controls.OfType(Of ryoSoftCheckbox)()
                If c.Checked Then InstallStep(c.Text, Sub() InstallOption(c))
            Next
        Next

        ' Hosts lists are merged into the system hosts file: its own lines stay as they are, and the
        ' list lines it does not hold yet are appended.
        Dim hostsPath As String = systemDrivePath & "\Windows\System32\drivers\etc\hosts"
        For Each i As Integer In tCtrlMain4Autre_chklbxHosts.CheckedIndices
            InstallStep(tCtrlMain4Autre_grpFichierHosts.Text & " : " & tCtrlMain4Autre_chklbxHosts.Items(i).ToString, Sub()
                                 Dim hosts As String = IO.File.ReadAllText(hostsPath)
                                 If hosts <> "" AndAlso Not hosts.EndsWith(vbLf) Then IO.File.AppendAllText(hostsPath, vbCrLf)
                                 IO.File.AppendAllLines(hostsPath, IO.File.ReadAllLines(hostsList(i)).Except(IO.File.ReadAllLines(hostsPath)))
                             End Sub)
        Next
        ' Chocolatey is installed (bgwInstallChocolatey) before the lists run its choco.exe.
        If tCtrlMain4bChocolatey_chkEnableChoco.Checked Then InstallStep(tCtrlMain4bChocolatey_chkEnableChoco.Text, AddressOf InstallChocolatey)
        For Each i As Integer In tCtrlMain4bChoco_chklbxChocos.CheckedIndices
            InstallStep(tCtrlMain4bChoco.Text & " : " & tCtrlMain4bChoco_chklbxChocos.Items(i).ToString, Sub() Shell("cmd.exe /c """ & chocoList(i) & """", AppWinStyle.Hide, True))
        Next
        For Each i As Integer In tCtrlMain5Modules_chklbxModules.CheckedIndices
            InstallStep(tCtrlMain5Modules.Text & " : " & tCtrlMain5Modules_chklbxModules.Items(i).ToString, Sub() Shell("cmd.exe /c """ & mikitList(i) & """", AppWinStyle.Hide, True))
        Next

        ' Windows 8.1 apps by their shown name, e.g. "Bing Weather" removes *Bing*Weather*.
        For Each c As ryoSoftCheckbox In tCtrlMain6Win8.Controls.OfType(Of ryoSoftCheckbox)()
            If c.Checked Then InstallStep(c.Text, Sub() RunScript("Get-AppxPackage " & If(c.Text = "Bing", "Microsoft.Bing", "*" & c.Text.Replace(" Player", "").Replace(" ", "*") & "*") & " | Remove-AppxPackage"))
        Next
        For Each app As Object In tCtrlMain8W10Apps_chklbxMAW10.CheckedItems
            InstallStep(app.ToString.Trim, Sub() RunScript("Get-AppxPackage " & app.ToString.Trim & " | Remove-AppxPackage"))
        Next
    End Sub

    ' Waits for bgwInstallChocolatey, which fails the step when it leaves no choco.exe.
    Private Sub InstallChocolatey()
        bgwInstallChocolatey.RunWorkerAsync()
        Do While bgwInstallChocolatey.IsBusy
            Threading.Thread.Sleep(100)
        Loop
        RequireFile(Environment.GetEnvironmentVariable("ALLUSERSPROFILE") & "\chocolatey\choco.exe")
    End Sub

    ''' <summary>
    ''' Runs Chocolatey's installer; its output goes to the log in logs\chocolatey.
    ''' </summary>
    Private Sub bgwInstallChocolatey_DoWork(sender As Object, e As DoWorkEventArgs) Handles bgwInstallChocolatey.DoWork
        IO.Directory.CreateDirectory(logsPath & "\chocolatey")
        logFileChoco = New IO.StreamWriter(logsPath & "\chocolatey\chocolatey." & My.Computer.Name & "_" & DateT & ".log", True)
        Dim installer As New Process
        installer.StartInfo.UseShellExecute = False
        installer.StartInfo.CreateNoWindow = True
        installer.StartInfo.RedirectStandardOutput = True
        installer.StartInfo.FileName = "PowerShell.exe"
        installer.StartInfo.Arguments = "-NoProfile -ExecutionPolicy Bypass -Command ""[Net.ServicePointManager]::SecurityProtocol = 3072; iex ((New-Object Net.WebClient).DownloadString('https://community.chocolatey.org/install.ps1'))"""
        installer.Start()
        logFileChoco.Write(installer.StandardOutput.ReadToEnd())
        installer.WaitForExit()
        logFileChoco.Close()
    End Sub

    Private Sub InstallStep(text As String, action As Action)
        Dim line As String = "√ " & text
        Try
            action()
        Catch ex As Exception
            line = "× " & text & " : " & ex.Message
        End Try
        progressCheck += 1
        bgwInstall.ReportProgress(progressCheck, line)
    End Sub

    ''' <summary>
    ''' What each check box or radio button of the General, Composants, Fonctions and Autre tabs does.
    ''' </summary>
    Private Sub InstallOption(c As Control)
        Dim HKLM As String = "HKEY_LOCAL_MACHINE\SOFTWARE\"
        Dim search As String = If(osVersion = "10.0", "", " WSearch") ' Windows Search stays on W10
        Dim prudence As String = "SCardSvr TrkWks defragsvc CscService clr_optimization_v4.0.30319_64 SharedAccess RemoteRegistry RemoteAccess BDESVC PcaSvc NetTcpPortSharing WerSvc DPS"
        Select Case c.Name
            Case "tCtrlMain1General_chkSoftsIum" : Shell("""" & portablePath & "\sfx\SoftsIum.exe"" -y -o""" & systemDrivePath & "\Softs'Ium""", AppWinStyle.Hide, True)
            Case "tCtrlMain1General_chkOpenPlusPlus" : Shell("regsvr32.exe /s """ & systemDrivePath & "\Softs'Ium\Open++\Open++.dll""", AppWinStyle.Hide, True)
            Case "tCtrlMain1General_chkICC" : My.Computer.Registry.SetValue(HKLM & "Microsoft\Windows\CurrentVersion\Run", "IumControlCenter", systemDrivePath & "\Softs'Ium\ICC\ICC.exe")
            Case "tCtrlMain1General_chkNPP" : Shell("""" & portablePath & "\sfx\npp.exe"" /S", AppWinStyle.Hide, True)
            Case "tCtrlMain1General_chkTweaksIum" : RegFile("tweaks")
            Case "tCtrlMain1General_chkCustomReg" : RegFile("custom")
            Case "tCtrlMain1General_chkThisPCContextMenu" : RegFile("ThisPC")
            Case "tCtrlMain1General_chkTakeOwnerShip" : RegFile("TakeOwnership")
            Case "tCtrlMain1General_chkControlPanel" : RegFile("ControlPanel")
            Case "tCtrlMain1General_chkPowerMenu" : RegFile("PowerMenu")
            Case "tCtrlMain1General_rdbServicesMinimum" : DisableServices("RemoteRegistry WerSvc" & search)
            Case "tCtrlMain1General_rdbServicesPrudence" : DisableServices(prudence & search)
            Case "tCtrlMain1General_rdbServicesMaximum" : DisableServices(prudence & search & " Fax MapsBroker lfsvc RetailDemo WMPNetworkSvc XblAuthManager XblGameSave WbioSrvc")
            Case "tCtrlMain2Composants_chkGadgetsOn", "tCtrlMain2Composants_chkGadgetsOff" : Feature(c, "WindowsGadgetPlatform")
            Case "tCtrlMain2Composants_chkGamesOn", "tCtrlMain2Composants_chkGamesOff" : Feature(c, "InboxGames")
            Case "tCtrlMain2Composants_chkTabletPCOn", "tCtrlMain2Composants_chkTabletPCOff" : Feature(c, "TabletPCOC")
            Case "tCtrlMain2Composants_chkWMCOn", "tCtrlMain2Composants_chkWMCOff" : Feature(c, "MediaCenter")
            Case "tCtrlMain2Composants_chkWMPOn", "tCtrlMain2Composants_chkWMPOff" : Feature(c, "WindowsMediaPlayer")
            Case "tCtrlMain3Fonctions_chkSTM11" : My.Computer.Registry.SetValue(HKLM & "Policies\Microsoft\Windows\CloudContent", "DisableWindowsConsumerFeatures", 1)
            Case "tCtrlMain3Fonctions_chkDesktopThemes"
                RequireFile(portablePath & "\bin\LANNOREL.deskthemepack")
                Shell("cmd.exe /c start """" """ & portablePath & "\bin\LANNOREL.deskthemepack""", AppWinStyle.Hide, True)
            Case "tCtrlMain3Fonctions_chkTelemOffice" : My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Policies\Microsoft\Office\Common\ClientTelemetry", "DisableTelemetry", 1)
            Case "tCtrlMain3Fonctions_chkTelemNvidia" : DisableServices("NvTelemetryContainer")
            Case "tCtrlMain3Fonctions_chkBrowserChoiceOff" : My.Computer.Registry.SetValue(HKLM & "Microsoft\BrowserChoice", "Enable", 0)
            Case "tCtrlMain3Fonctions_chkBackgApps" : My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\Windows\CurrentVersion\BackgroundAccessApplications", "GlobalUserDisabled", 1)
            Case "tCtrlMain3Fonctions_chkConfidOff"
                For Each capability As String In {"location", "webcam", "microphone"}
                    My.Computer.Registry.SetValue(HKLM & "Microsoft\Windows\CurrentVersion\CapabilityAccessManager\ConsentStore\" & capability, "Value", "Deny")
                Next
            Case "tCtrlMain3Fonctions_chkDiagnosticOff"
                My.Computer.Registry.SetValue(HKLM & "Policies\Microsoft\Windows\DataCollection", "AllowTelemetry", 0)
                DisableServices("DiagTrack dmwappushservice")
            Case "tCtrlMain3Fonctions_chkEnableScPowerShell" : My.Computer.Registry.SetValue(HKLM & "Microsoft\PowerShell\1\ShellIds\Microsoft.PowerShell", "ExecutionPolicy", "RemoteSigned")
            Case "tCtrlMain3Fonctions_chkStripMyRightsOn" : RegFile("StripMyRights")
            Case "tCtrlMain3Fonctions_chkWinDefOff" : My.Computer.Registry.SetValue(HKLM & "Policies\Microsoft\Windows Defender", "DisableAntiSpyware", 1)
            Case "tCtrlMain3Fonctions_chkActionCenterOff" : My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\services\wscsvc", "Start", 4)
            Case "tCtrlMain3Fonctions_chkVisionneuseOn"
                For Each ext As String In {".jpg", ".jpeg", ".png", ".bmp", ".gif"}
                    My.Computer.Registry.SetValue(HKLM & "Microsoft\Windows Photo Viewer\Capabilities\FileAssociations", ext, "PhotoViewer.FileAssoc.Tiff")
                Next
            Case "tCtrlMain3Fonctions_chkStartOpFeatures" : My.Computer.Registry.SetValue(HKLM & "Microsoft\Windows\CurrentVersion\RunOnce", "OptionalFeatures", "OptionalFeatures.exe")
            Case "tCtrlMain3Fonctions_chkOneDriveOff" : Shell("""" & systemDrivePath & "\Windows\SysWOW64\OneDriveSetup.exe"" /uninstall", AppWinStyle.Hide, True)
            Case "tCtrlMain3Fonctions_chkCortanaOff" : My.Computer.Registry.SetValue(HKLM & "Policies\Microsoft\Windows\Windows Search", "AllowCortana", 0)
            Case "tCtrlMain3Fonctions_chkSuperfetchOff" : DisableServices("SysMain")
            Case "tCtrlMain3Fonctions_chkPrefetchOff" : My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SYSTEM\CurrentControlSet\Control\Session Manager\Memory Management\PrefetchParameters", "EnablePrefetcher", 0)
            Case "tCtrlMain4Autre_chkDNSOff" : DisableServices("Dnscache")
        End Select
    End Sub

    Private Sub RegFile(name As String)
        RequireFile(portablePath & "\reg\" & name & ".reg")
        Shell("regedit.exe /s """ & portablePath & "\reg\" & name & ".reg""", AppWinStyle.Hide, True)
    End Sub

    ' A step whose file is missing fails, as Windows would when it is started.
    Private Shared Sub RequireFile(path As String)
        If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException(path)
    End Sub

    Private Sub DisableServices(names As String)
        For Each service As String In names.Split(" "c)
            Shell("sc config " & service & " start= disabled", AppWinStyle.Hide, True)
        Next
    End Sub

    ' Composants are Windows 7 features; the check box ending in "On" enables, "Off" disables.
    Private Sub Feature(c As Control, name As String)
        Shell("Dism.exe /Online /NoRestart /" & If(c.Name.EndsWith("On"), "Enable", "Disable") & "-Feature /FeatureName:" & name, AppWinStyle.Hide, True)
    End Sub

End Class
