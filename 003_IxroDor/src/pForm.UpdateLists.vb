' Builds the form's two checklists: updates in CkSelect and optional installs in CkSelectOptional.
' It does this by reading a remote XML catalog and comparing each app's server version with the
' version recorded under the SiumUpdate registry key, or with the file version for MSEdgeRedirect.
' LoadXmlSelreLia resets the view, stops early when there is no connection, adds fixed entries,
' and then streams the catalog, using IsOlder for most comparisons. After the catalog is read, it
' prunes entries, hides the optional tab when it is empty and shows the error text.
' ChocoWingetListApps clears its console through ChocoWingetListAppsUI and starts a Chocolatey or
' winget listing in the background.
Imports System.Diagnostics.Eventing.Reader
Imports Timer = System.Windows.Forms.Timer

Partial Public Class pForm
    Inherits System.Windows.Forms.Form

    ' SiumKit Apps
    ' Optional Apps
    ' Dependencies

    Sub LoadXmlSelreLia()

        ' LoadXmlUI runs on the form's thread through Invoke, and Invoke waits for it to finish
        ' before the connection check starts.
        Me.Invoke(New MethodInvoker(AddressOf LoadXmlUI))
        ' The result is stored in Language.noConnexion as well as acted on here. When offline,
        ' NoConnexionUI is shown and nothing below runs, so neither list gets any entries from
        ' this method.
        Language.noConnexion = Not IsConnectionAvailable()
        If Language.noConnexion Then Me.Invoke(New MethodInvoker(AddressOf NoConnexionUI)) : Exit Sub

        ' The empty Then branch means "7-Zip Console" is listed only when 7z.exe is absent from
        ' Program Files on the system drive.
        If System.IO.File.Exists(systemDrivePath & "\Program Files\7-Zip\7z.exe") Then
        Else
            CkSelect.Items.Add("7-Zip Console")
        End If

        ' Both maintenance entries are added together, and only when the ResetSIUM setting is on.
        If loadSettings.ResetSIUM = True Then
            CkSelect.Items.Add("Reset All Settings")
            CkSelect.Items.Add("Links Start Menu")
        End If
        ' The WITweaker entry carries the web version from loadSettings, so its text changes
        ' whenever that version does.
        If loadSettings.WITVersIsUpdate = False Then CkSelect.Items.Add("WITweaker " & loadSettings.WITVersWeb)
        Dim xmlSource As String = "https://www.updates-server.example/updates/SoftIum/5.0/sium_apps.xml"
        ' The catalog is read as a stream straight from the URL with DTDs ignored. Each node's
        ' name is matched below, and ReadInnerXml takes an element's inner text as the value and
        ' moves the reader past that element.
        doc = New System.Xml.XmlTextReader(xmlSource) With {.DtdProcessing = System.Xml.DtdProcessing.Ignore}
        While doc.Read()
            ' If it is the element we're looking for then...
            Select Case doc.Name
                Case "TweaksLANNOREL"
                    ' When the uninstall key is absent, RegKey is Nothing and the null-conditional
                    ' calls yield Nothing instead of throwing.
                    Dim RegKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\LANNOREL\uninstall")
                    Dim TweaksIum As String = RegKey?.GetValue("TweaksIum")
                    ' The String is converted for comparison with 1, so "1" matches. A missing
                    ' value counts as 0 and skips Tweaks LANNOREL.
                    If TweaksIum = 1 Then
                        TweaksLANNORELVers = doc.ReadInnerXml
                        ' On Error Resume Next stays in force for the rest of the procedure once
                        ' executed. After the first such case runs, a missing SiumUpdate key makes
                        ' GetValue fail silently, the version variable stays Nothing, and the app
                        ' is then listed.
                        On Error Resume Next
                        Dim OpenKeySU As Microsoft.Win32.RegistryKey
                        OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                        Dim TweaksLANNOREL As String = OpenKeySU.GetValue("TweaksLANNOREL")
                        ' IsOlder compares number by number, so 1.9 is older than 1.10. A missing
                        ' value reads as Nothing, which counts as older, so the app is listed.
                        If IsOlder(TweaksLANNOREL, TweaksLANNORELVers) Then
                            CkSelect.Items.Add("Tweaks LANNOREL " & TweaksLANNORELVers)
                        Else
                        End If
                        OpenKeySU.Close()
                    Else
                    End If
                    RegKey?.Close()

                Case "AeroAdmin"
                    ' Every version case follows the same steps: keep the server version in a form
                    ' field, read the recorded version under SiumUpdate, and add "name version" to
                    ' CkSelect when IsOlder says the recorded one is behind. For example, recorded
                    ' "6.0" against server "6.1" adds "AeroAdmin 6.1".
                    AeroAdminVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim AeroAdmin As String = OpenKeySU.GetValue("AeroAdmin")
                    If IsOlder(AeroAdmin, AeroAdminVers) Then
                        CkSelect.Items.Add("AeroAdmin " & AeroAdminVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "AeroAdminURL"
                    ' URL elements only store their text. They have no effect on either list.
                    AeroAdminURL = doc.ReadInnerXml

                Case "Autoruns"
                    AutorunsVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Autoruns As String = OpenKeySU.GetValue("Autoruns")
                    If IsOlder(Autoruns, AutorunsVers) Then
                        CkSelect.Items.Add("Autoruns " & AutorunsVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "AutorunsURL"
                    AutorunsURL = doc.ReadInnerXml

                Case "CCleaner"
                    CCleanerVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim CCleaner As String = OpenKeySU.GetValue("CCleaner")
                    If IsOlder(CCleaner, CCleanerVers) Then
                        CkSelect.Items.Add("CCleaner " & CCleanerVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "CCleanerURL"
                    CCleanerURL = doc.ReadInnerXml

                Case "CCleanerWinApp"
                    CCleanerWinAppVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim CCleanerWinApp As String = OpenKeySU.GetValue("CCleanerWinApp")
                    If IsOlder(CCleanerWinApp, CCleanerWinAppVers) Then
                        CkSelect.Items.Add("CCleanerWinApp " & CCleanerWinAppVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "CCleanerWinAppURL"
                    CCleanerWinAppURL = doc.ReadInnerXml

                Case "Everything"
                    EverythingVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Everything As String = OpenKeySU.GetValue("Everything")
                    If IsOlder(Everything, EverythingVers) Then
                        CkSelect.Items.Add("Everything " & EverythingVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "EverythingURL"
                    EverythingURL = doc.ReadInnerXml

                Case "FAB"
                    FABVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim FAB As String = OpenKeySU.GetValue("FAB")
                    If IsOlder(FAB, FABVers) Then
                        ' The list text uses a display name that differs from the element name, so
                        ' any code that looks this entry up must use "Firewall App Blocker".
                        CkSelect.Items.Add("Firewall App Blocker " & FABVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "FABURL"
                    FABURL = doc.ReadInnerXml

                Case "Greenshot"
                    GreenshotVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Greenshot As String = OpenKeySU.GetValue("Greenshot")
                    If IsOlder(Greenshot, GreenshotVers) Then
                        CkSelect.Items.Add("Greenshot " & GreenshotVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "GreenshotURL"
                    GreenshotURL = doc.ReadInnerXml

                Case "HwInfo"
                    HwInfoVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim HwInfo As String = OpenKeySU.GetValue("HwInfo")
                    If IsOlder(HwInfo, HwInfoVers) Then
                        CkSelect.Items.Add("HwInfo " & HwInfoVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "HwInfoURL"
                    HwInfoURL = doc.ReadInnerXml

                Case "Procexp"
                    ProcexpVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Procexp As String = OpenKeySU.GetValue("Procexp")
                    If IsOlder(Procexp, ProcexpVers) Then
                        ' The display text "Process Explorer" differs from the registry value name
                        ' Procexp.
                        CkSelect.Items.Add("Process Explorer " & ProcexpVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "ProcexpURL"
                    ProcexpURL = doc.ReadInnerXml

                Case "Tcpv"
                    TcpvVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Tcpv As String = OpenKeySU.GetValue("Tcpv")
                    If IsOlder(Tcpv, TcpvVers) Then
                        ' The display text "TCPView" differs from the registry value name Tcpv.
                        CkSelect.Items.Add("TCPView " & TcpvVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "TcpvURL"
                    TcpvURL = doc.ReadInnerXml

                Case "Notepad"
                    NotepadVers = doc.ReadInnerXml
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Notepad As String = OpenKeySU.GetValue("Notepad")
                    If IsOlder(Notepad, NotepadVers) Then
                        ' This exact text is what the Remove call after the loop looks for, so the
                        ' two must stay identical.
                        CkSelect.Items.Add("Notepad++ (x86) " & NotepadVers)
                    Else
                    End If
                    OpenKeySU.Close()

                Case "NotepadURL"
                    NotepadURL = doc.ReadInnerXml

                Case "SiumAgent"
                    SiumAgentVers = doc.ReadInnerXml
                    ' LabelSiumReboot names this version, so the language texts are set again.
                    If LbLngs.Text = "FR" Then Language.French() Else Language.English()
                    On Error Resume Next
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim SiumAgent As String = OpenKeySU.GetValue("SiumAgent")
                    ' This case uses plain inequality instead of IsOlder. Any difference lists the
                    ' agent, including a recorded "2.1" against a server "2.0".
                    If SiumAgent <> SiumAgentVers Then
                        CkSelect.Items.Add("Agent Softs'Ium Update " & SiumAgentVers)
                        ' When the agent update is listed, the reboot notice replaces the info box
                        ' text and the auto-close controls are hidden.
                        InfoBox.Visible = True
                        InfoBox.Text = LabelSiumReboot
                        CkAutoClose.Visible = False
                        LbAutoClose.Visible = False
                    Else
                    End If
                    OpenKeySU.Close()

                Case "Regedix"
                    RegedixVers = doc.ReadInnerXml
                    ' This case sets no error handling of its own. Whether a missing SiumUpdate
                    ' key stops the procedure depends on whether an earlier case has already run
                    ' On Error Resume Next.
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Regedix As String = OpenKeySU.GetValue("Regedix")
                    ' In VB a String compared with Nothing also matches "", so a missing or empty
                    ' recorded value sends Regedix to the optional list. Only a recorded, older
                    ' version goes to the update list.
                    If Regedix = Nothing Then
                        CkSelectOptional.Items.Add("Regedix " & RegedixVers)
                    Else
                        If IsOlder(Regedix, RegedixVers) Then
                            CkSelect.Items.Add("Regedix " & RegedixVers)
                        Else
                        End If
                    End If
                    OpenKeySU.Close()

                Case "RegedixURL"
                    RegedixURL = doc.ReadInnerXml

                Case "MSEdgeRedirectURL"
                    MSEdgeRedirectURL = doc.ReadInnerXml

                Case "Dotnetvers"
                    ' DotnetVers is used only after the loop, to label the .NET runtime entry.
                    DotnetVers = doc.ReadInnerXml

                Case "DotnetURL"
                    DotnetURL = doc.ReadInnerXml

                Case "RobustBackup"
                    RobustBackupVers = doc.ReadInnerXml
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim RobustBackup As String = OpenKeySU.GetValue("RobustBackup")
                    ' Robust Backup is sorted the same way as Regedix: no recorded version means
                    ' optional, and a recorded older version means update.
                    If RobustBackup = Nothing Then
                        CkSelectOptional.Items.Add("Robust Backup " & RobustBackupVers)
                    Else
                        If IsOlder(RobustBackup, RobustBackupVers) Then
                            CkSelect.Items.Add("Robust Backup " & RobustBackupVers)
                        Else
                        End If
                    End If
                    OpenKeySU.Close()

                Case "RobustBackupURL"
                    RobustBackupURL = doc.ReadInnerXml

                Case "Keepass"
                    KeepassVers = doc.ReadInnerXml
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim Keepass As String = OpenKeySU.GetValue("Keepass")
                    ' Keepass is sorted the same way: an empty or missing value means optional,
                    ' and a recorded older version means update.
                    If Keepass = Nothing Then
                        CkSelectOptional.Items.Add("Keepass " & KeepassVers)
                    Else
                        If IsOlder(Keepass, KeepassVers) Then
                            CkSelect.Items.Add("Keepass " & KeepassVers)
                        Else
                        End If
                    End If
                    OpenKeySU.Close()

                Case "KeepassURL"
                    KeepassURL = doc.ReadInnerXml

                Case "KeepassLngFRURL"
                    ' This URL is kept on its own and does not affect either list.
                    KeepassLngFRURL = doc.ReadInnerXml

                Case "GeekUninstall"
                    GeekUninstallVers = doc.ReadInnerXml
                    Dim OpenKeySU As Microsoft.Win32.RegistryKey
                    OpenKeySU = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("SOFTWARE\SelreLia\SiumUpdate")
                    Dim GeekUninstall As String = OpenKeySU.GetValue("GeekUninstall")
                    ' Geek Uninstaller is sorted the same way: an empty or missing value means
                    ' optional, and a recorded older version means update.
                    If GeekUninstall = Nothing Then
                        CkSelectOptional.Items.Add("Geek Uninstaller " & GeekUninstallVers)
                    Else
                        If IsOlder(GeekUninstall, GeekUninstallVers) Then
                            CkSelect.Items.Add("Geek Uninstaller " & GeekUninstallVers)
                        Else
                        End If
                    End If
                    OpenKeySU.Close()

                Case "GeekUninstallURL"
                    GeekUninstallURL = doc.ReadInnerXml

                Case "MSEdgeRedirect"
                    MSEdgeRedirectVers = doc.ReadInnerXml
                    On Error Resume Next
                    ' When the exe is absent, GetVersionInfo throws and the error is skipped. The
                    ' File.Exists test below then keeps MSEdgeRedirect out of both lists, because
                    ' it has no optional entry.
                    MSEdgeRedirectVersLocal = System.Diagnostics.FileVersionInfo.GetVersionInfo(systemDrivePath & "\Program Files\MSEdgeRedirect\MSEdgeRedirect.exe").FileVersion
                    If System.IO.File.Exists(systemDrivePath & "\Program Files\MSEdgeRedirect\MSEdgeRedirect.exe") Then
                        ' The file version is compared number by number too.
                        If IsOlder(MSEdgeRedirectVersLocal, MSEdgeRedirectVers) Then
                            CkSelect.Items.Add("MSEdgeRedirect " & MSEdgeRedirectVers)
                        Else
                        End If
                    End If

            End Select
        End While
        ' The reader is disposed only after the loop reaches the end of the catalog.
        doc.Dispose()

        ' Remove does nothing when the text is not in the list. The text must match the added
        ' entry exactly, including the version read from the catalog.
        If Not helpForm.CkUpdNPP.Checked Then CkSelect.Items.Remove("Notepad++ (x86) " & NotepadVers)
        If Not helpForm.CkUpdGShot.Checked Then CkSelect.Items.Remove("Greenshot " & GreenshotVers)

        On Error Resume Next
        ' The runtime is offered as optional only when the WindowsDesktop.App shared folder is
        ' missing. Its presence is enough, whatever version it holds.
        If Not System.IO.Directory.Exists(systemDrivePath & "\Program Files\dotnet\shared\Microsoft.WindowsDesktop.App") Then CkSelectOptional.Items.Add("MS .NET Desktop Runtime " & DotnetVers)

        ' ComptItemsMajDispo is called only after both lists are complete and pruned.
        ComptItemsMajDispo()

        ' The optional tab is removed by its key "Tab1" when nothing was offered for install.
        If CkSelectOptional.Items.Count = 0 Then TabControl.TabPages.Remove(TabControl.TabPages.Item("Tab1"))

        ' TBErrors is filled elsewhere. An empty box here means the status label shows "OK", and
        ' otherwise the box stays visible with a double-click hint in the language shown by
        ' LbLngs.
        If TBErrors.Text = "" Then
            TBErrors.Visible = False
            LbStatut.Text = "OK"
        Else
            TBErrors.Visible = True
            If LbLngs.Text = "FR" Then
                TBErrors.Text = TBErrors.Text & vbCr & vbCrLf & "[Double-clic pour continuer et ignorer les mises à jour de ces apps.]"
            Else
                TBErrors.Text = TBErrors.Text & vbCr & vbCrLf & "[Double-click to continue and ignore updates for these apps.]"
            End If
        End If

    End Sub

    ''' <summary>
    ''' True when the installed version is older than the server's, compared number by number, so
    ''' "1.9" is older than "1.10"; parts that are not numbers are compared as text. A missing
    ''' installed value counts as older.
    ''' </summary>
    Function IsOlder(installed As String, server As String) As Boolean
        ' Split on a Nothing or empty string gives one empty part. This is how a missing installed
        ' value becomes older: "" against "1" is not numeric, and "" sorts before "1" as text.
        Dim a() As String = Split(installed, "."), b() As String = Split(server, ".")
        ' Only the parts both versions share are compared, from left to right. The first part that
        ' differs decides the result.
        For i As Integer = 0 To Math.Min(a.Length, b.Length) - 1
            ' Numeric parts go through Val, so "10" beats "9", whereas text would put "10" first.
            ' For example, "2.10" against "2.9" gives 10 < 9, which is False, so the installed
            ' version is not older.
            If a(i) <> b(i) Then Return If(IsNumeric(a(i)) AndAlso IsNumeric(b(i)), Val(a(i)) < Val(b(i)), a(i) < b(i))
        Next
        ' When all shared parts match, the shorter version is older: "1.2" against "1.2.1" is
        ' True. Identical strings give False.
        Return a.Length < b.Length
    End Function

    ''' <summary>
    ''' A single space is the "idle" marker. ChocoWingetListApps later tests the label for it to
    ''' decide whether to show the console.
    ''' </summary>
    Sub ChocoWingetListAppsUI()
        LbChocoWingetNbr.Text = " "
        ConsoleChocoWinget.Text = " "
        ConsoleChocoWinget.Visible = False
    End Sub

    Private Sub ChocoWingetListApps()
        ' Invoke waits for the reset to finish, so the label reads " " before either branch below
        ' may change it.
        Me.Invoke(New MethodInvoker(AddressOf ChocoWingetListAppsUI))
        If RdChoco.Enabled Then
            If RdChoco.Checked Then
                LbChocoWingetNbr.Text = Language.LbChocoWingetNbrWAIT
                ' The listing runs in the background, so this method returns without waiting for
                ' the command's output.
                Task.Run(Sub() CMDAutomate("choco outdated"))
            Else
            End If
        End If

        If RdWinget.Enabled Then
            If RdWinget.Checked Then
                LbChocoWingetNbr.Text = Language.LbChocoWingetNbrWAIT

                ' With Wait set to True, Shell blocks until winget's hidden self-upgrade exits.
                ' Only then does the background listing with CommandGetWinget start.
                Shell("cmd.exe /C winget upgrade winget --silent --accept-package-agreements --accept-source-agreements --force", AppWinStyle.Hide, True)
                Task.Run(Sub() CMDAutomate(CommandGetWinget))

            Else
            End If
        End If

        ' Both list files are deleted straight after the background commands are launched, without
        ' waiting for the commands to finish.
        If System.IO.File.Exists(portablePath & "\Chocolist.txt") Then IO.File.Delete(portablePath & "\Chocolist.txt")
        If System.IO.File.Exists(portablePath & "\Wingetlist.txt") Then IO.File.Delete(portablePath & "\Wingetlist.txt")

        ' The label is still " " only when neither Chocolatey nor winget was both enabled and
        ' checked. In that case the console is shown instead of a wait message.
        If LbChocoWingetNbr.Text = " " Then
            ConsoleChocoWinget.Visible = True
        End If
    End Sub

End Class
