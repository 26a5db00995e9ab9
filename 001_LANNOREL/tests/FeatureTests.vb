Imports System.Reflection
Imports System.Threading
Imports LANNOREL

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' One test per feature of the kit, each from the program's start (StartTests.Start) on the stand-in
''' host, raising the control events as a click would and reading the results: files in
''' composants, stand-in calls in the journal, texts.
''' </summary>
Public Class FeatureTests
    Private ReadOnly f As mForm
    ''' <summary>
    ''' Byte length of the journal when this instance was built; xUnit builds a new instance for
    ''' each test, so Journal() returns only that test's lines.
    ''' </summary>
    Private ReadOnly journalStart As Long

    Public Sub New()
        ' The WinForms context lets asynchronous completions, such as WebClient events, be posted
        ' back to this thread and run during Application.DoEvents.
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' The length is read before Start, so lines the program writes while starting are part of
        ' this test's journal.
        journalStart = New FileInfo(StartTests.Run & "/journal").Length
        f = StartTests.Start("en-US")
        f.Show()
        ' Handles the messages that showing the form queued before any test acts on it.
        Application.DoEvents()
    End Sub

    ' What a click (or another user action) does: the control raises its event.
    Private Shared Sub Raise(target As Object, Optional onEvent As String = "OnClick", Optional e As EventArgs = Nothing)
        ' GetMethod looks for an overload taking exactly e's runtime type, so a KeyPressEventArgs
        ' finds OnKeyPress(KeyPressEventArgs); NonPublic is needed because the On methods are
        ' Protected.
        e = If(e, EventArgs.Empty)
        ' With no matching method GetMethod returns Nothing and Invoke fails with a
        ' NullReferenceException, which fails the test.
        target.GetType().GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    ' The journal lines written since this test began.
    Private Function Journal() As String
        ' The offset counts bytes, not characters, so the skip is done on the raw bytes before
        ' they are decoded as UTF-8.
        Return Text.Encoding.UTF8.GetString(File.ReadAllBytes(StartTests.Run & "/journal").Skip(CInt(journalStart)).ToArray())
    End Function

    ' Pumps the UI until cond holds (asynchronous downloads, workers, Shell without wait).
    Private Shared Sub WaitFor(cond As Func(Of Boolean))
        ' Polls every 20 ms for up to 20 seconds and pumps messages each time, so that events
        ' posted to the UI thread can make cond true.
        Dim deadline As Date = Now.AddSeconds(20)
        While Not cond() AndAlso Now < deadline
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        ' cond is checked again here, so a timeout fails the test instead of returning quietly.
        Assert.True(cond())
    End Sub

    Private Shared Function Serve(url As String, text As String) As String
        ' The tests place the content for an address in a file under the run's www folder, at a
        ' path mirroring that address.
        Dim file As String = StartTests.Run & "/www/" & url
        Directory.CreateDirectory(Path.GetDirectoryName(file))
        IO.File.WriteAllText(file, text)
        ' The path is returned so a caller can delete it and make the address fail, as the
        ' Chocolatey test does.
        Return file
    End Function

    Private Function Items(list As ListBox) As String()
        ' Items become their strings so that a list can be compared with a string array in
        ' Assert.Equal.
        Return list.Items.Cast(Of Object)().Select(Function(o) o.ToString()).ToArray()
    End Function

    <Fact>
    Public Sub OptionsButtonSlidesTheSettingsPanel()
        ' The first click slides the settings panel out to Left 750 and shows ☰ on the button; the
        ' second click brings it back to 0.
        Raise(f.mFormTheme_btnOptions)
        Assert.Equal(750, f.tCtrlSettings.Left)
        Assert.Equal("☰", f.mFormTheme_btnOptions.Text)
        Raise(f.mFormTheme_btnOptions)
        Assert.Equal(0, f.tCtrlSettings.Left)
    End Sub

    <Fact>
    Public Sub LanguageSwitchFillsTheInterface()
        ' Setting SelectedIndex raises SelectedIndexChanged itself, so no Raise is needed; index 0
        ' gives the French texts and index 1 the English ones.
        f.tCtrlSettings4Settings_cbxLang.SelectedIndex = 0
        Assert.Equal("FR", f.LbLngs.Text)
        Assert.Equal("Général", f.tCtrlMain1General.Text)
        f.tCtrlSettings4Settings_cbxLang.SelectedIndex = 1
        Assert.Equal("General", f.tCtrlMain1General.Text)
        Assert.Equal("Refresh", f.tCtrlMain4Autre_btnRefreshFW.Text)
        ' The default instance of mFormAddHosts is checked too: the language switch must reach it
        ' although it is not shown.
        Assert.Equal("Rename", Global.LANNOREL.My.MyProject.Forms.mFormAddHosts.Main4Autre_FW_Rename.Text)
    End Sub

    <Fact>
    Public Sub GeneralTabTicksTheSoftsPackAndEditsCustomReg()
        ' The link runs both ways: ticking one item ticks the pack box, and unticking the pack
        ' unticks the item.
        f.tCtrlMain1General_chkOpenPlusPlus.Checked = True
        Assert.True(f.tCtrlMain1General_chkSoftsIum.Checked)
        f.tCtrlMain1General_chkSoftsIum.Checked = False
        Assert.False(f.tCtrlMain1General_chkOpenPlusPlus.Checked)
        Raise(f.Btn_edit_REG)
        ' The ".*" in the pattern spans the folder path in front of custom.reg.
        Assert.Matches("notepad.exe .*custom.reg", Journal())
    End Sub

    <Fact>
    Public Sub SelectionPresetsTickAndClear()
        ' Default ticks the tweaks pack and the cautious services choice, Clear All unticks them,
        ' and Select All reaches other tabs as well.
        Raise(f.mFormTheme_tbarSelectionsDefaut)
        Assert.True(f.tCtrlMain1General_chkTweaksIum.Checked)
        Assert.True(f.tCtrlMain1General_rdbServicesPrudence.Checked)
        Raise(f.mFormTheme_tbarSelectionsClearAll)
        Assert.False(f.tCtrlMain1General_chkTweaksIum.Checked)
        Raise(f.mFormTheme_tbarSelectionsSelectAll)
        Assert.True(f.tCtrlMain3Fonctions_chkDiagnosticOff.Checked)
        ' A preset saved without whitespace between its elements.
        Raise(f.mFormTheme_tbarSelectionsClearAll)
        ' Everything is cleared first, so the tweaks tick can only come from the file.
        File.WriteAllText(StartTests.Run & "/preset.xml", "<selection><Utils>true</Utils><TWK_IUM>true</TWK_IUM></selection>")
        xmlSettings.LoadXML(StartTests.Run & "/preset.xml")
        Assert.True(f.tCtrlMain1General_chkTweaksIum.Checked)
    End Sub

    <Fact>
    Public Sub HostsListsNewEditRenameDelete()
        f.tCtrlMain.SelectedTab = f.tCtrlMain4Autre
        Raise(f.tCtrlMain4Autre_HF_btn_New)
        ' My.Forms returns the instance that the New button showed, so the name is typed into the
        ' open dialog.
        Dim add As mFormAddHosts = Global.LANNOREL.My.MyProject.Forms.mFormAddHosts
        add.Main4Autre_HF_TxtLblNew.Text = "Mine"
        Raise(add.Main4Autre_HF_Add)
        ' Adding a list creates Mine.host, opens it in notepad and lists it under its name without
        ' the extension.
        Assert.Matches("notepad.exe .*Mine.host", Journal())
        Assert.Contains("Mine", Items(f.tCtrlMain4Autre_chklbxHosts))
        f.tCtrlMain4Autre_chklbxHosts.SelectedItem = "Mine"
        Raise(f.HF_Context_menu_edit)
        ' Editing an existing list runs it through cmd.exe /c rather than calling notepad
        ' directly.
        Assert.Matches("cmd.exe /c .*Mine.host", Journal())
        Raise(f.HF_Context_menu_rename)
        ' Closing the rename dialog without renaming must enable the context menu again.
        Global.LANNOREL.My.MyProject.Forms.mFormAddHosts.Close() ' the window's close button
        Assert.True(f.HF_context_menu.Enabled)
        Raise(f.HF_Context_menu_rename)
        ' The closed dialog was disposed, so My.Forms gives a new instance here.
        add = Global.LANNOREL.My.MyProject.Forms.mFormAddHosts
        Dim key As New KeyPressEventArgs("\"c)
        Raise(add.Main4Autre_HF_TxtLblRename, "OnKeyPress", key)
        ' A backslash cannot be part of a file name, so the key press is marked handled and never
        ' reaches the text.
        Assert.True(key.Handled)
        add.Main4Autre_HF_TxtLblRename.Text = "Ours"
        Raise(add.Main4Autre_HF_Rename)
        ' The rename replaces Mine with Ours in the list.
        Assert.Equal({"Ours"}, Items(f.tCtrlMain4Autre_chklbxHosts))
        ' An entry whose name is part of an earlier path: its own file goes, not that one.
        File.WriteAllText(StartTests.Composants & "/hosts/Our.host", "")
        ' The entry goes into both the path list and the list box, the two places where the form
        ' keeps it.
        f.hostsList.Add(StartTests.Composants & "/hosts/Our.host") : f.tCtrlMain4Autre_chklbxHosts.Items.Add("Our")
        f.tCtrlMain4Autre_chklbxHosts.SelectedItem = "Our"
        Raise(f.HF_Context_menu_delete)
        Assert.False(File.Exists(StartTests.Composants & "/hosts/Our.host"))
        ' The list still holds Ours after Our is deleted.
        Assert.Equal({"Ours"}, Items(f.tCtrlMain4Autre_chklbxHosts))
        f.tCtrlMain4Autre_chklbxHosts.SelectedItem = "Ours"
        Raise(f.HF_Context_menu_delete)
        Assert.False(File.Exists(StartTests.Composants & "/hosts/Ours.host"))
    End Sub

    <Fact>
    Public Sub AdZHostsDownloadsIntoHostsOnce()
        f.tCtrlMain.SelectedTab = f.tCtrlMain4Autre
        ' The served list becomes the content of AdZHosts.host.
        Serve("www.hosts-lists.example/AdZHosts/FORADAWAY.txt", "0.0.0.0 ads.example")
        ' The private WebClient is read so its event handlers can be inspected once both downloads
        ' are done.
        Dim client As Object = GetType(mForm).GetField("_webClient", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f)
        ' The link is clicked twice, each time waiting until it is enabled again, which marks the
        ' end of a download.
        For i As Integer = 1 To 2
            Raise(f.tCtrlAdzHUpdate_lnkGetUpdate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
            WaitFor(Function() f.tCtrlAdzHUpdate_lnkGetUpdate.Enabled)
        Next
        Assert.Equal("0.0.0.0 ads.example", File.ReadAllText(StartTests.Composants & "/hosts/AdZHosts.host"))
        ' Two downloads still give a single entry in the list.
        Assert.Equal({"AdZHosts"}, Items(f.tCtrlMain4Autre_chklbxHosts))
        ' The private delegate field behind DownloadFileCompleted is Nothing, so the completion
        ' handler was removed after use and handlers do not pile up with repeated clicks.
        Assert.Null(GetType(Net.WebClient).GetField("DownloadFileCompleted", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(client))
        ' The downloaded list is removed so that later tests start without it.
        File.Delete(StartTests.Composants & "/hosts/AdZHosts.host")
    End Sub

    <Fact>
    Public Sub FirewallConfigsEditExportRenameDelete()
        f.tCtrlMain.SelectedTab = f.tCtrlMain4Autre
        File.WriteAllText(StartTests.Composants & "/firewall/rules.ini", "[rules]")
        ' Refresh lists rules.ini under the name rules.
        Raise(f.tCtrlMain4Autre_btnRefreshFW)
        f.tCtrlMain4Autre_chklbxFirewall.SelectedItem = "rules"
        Raise(f.FW_Context_menu_edit)
        Raise(f.tCtrlMain4Autre_btnExportFW)
        ' Export starts Fab_x64.exe without waiting for it, so the test polls the journal for it.
        WaitFor(Function() Journal().Contains("Fab_x64.exe"))
        Assert.Matches("notepad.exe .*rules.ini", Journal())
        Raise(f.FW_Context_menu_rename)
        Dim add As mFormAddHosts = Global.LANNOREL.My.MyProject.Forms.mFormAddHosts
        ' Firewall renames use their own text box in the same mFormAddHosts dialog.
        add.Main4Autre_FW_TxtLblRename.Text = "office"
        Raise(add.Main4Autre_FW_Rename)
        Assert.Equal({"office"}, Items(f.tCtrlMain4Autre_chklbxFirewall))
        File.WriteAllText(StartTests.Composants & "/firewall/ice.ini", "")
        f.firewalllist.Add(StartTests.Composants & "/firewall/ice.ini") : f.tCtrlMain4Autre_chklbxFirewall.Items.Add("ice")
        f.tCtrlMain4Autre_chklbxFirewall.SelectedItem = "ice"
        ' "ice" is the end of "office", so deleting ice must remove ice.ini only and leave
        ' office.ini.
        Raise(f.FW_Context_menu_delete)
        Assert.Equal({"office.ini"}, Directory.GetFiles(StartTests.Composants & "/firewall", "*.ini").Select(Function(n) Path.GetFileName(n)))
        f.tCtrlMain4Autre_chklbxFirewall.SelectedItem = "office"
        ' The Delete button removes the selected configuration as the menu item does, which leaves
        ' no .ini file.
        Raise(f.tCtrlMain4Autre_btnDeleteFW)
        Assert.Empty(Directory.GetFiles(StartTests.Composants & "/firewall", "*.ini"))
    End Sub

    <Fact>
    Public Sub ChocolateyTabAddsAndRemovesPackageLists()
        ' With the page that the network check reads gone, the refresh disables the Chocolatey
        ' tab; serving the page again enables it.
        File.Delete(Serve("www.google.fr/index.html", "ok"))
        Raise(f.mFormTheme_btnNetworkRfrsh)
        Assert.False(f.tCtrlMain4bChoco.Enabled)
        Serve("www.google.fr/index.html", "ok")
        Raise(f.mFormTheme_btnNetworkRfrsh)
        Assert.True(f.tCtrlMain4bChoco.Enabled)
        f.tCtrlMain4bChoco_tbxNamePck.Text = "Dev"
        f.tCtrlMain4bChoco_tbxCmdsPck.Text = "git 7zip"
        Raise(f.tCtrlMain4bChoco_btnNamePckOK)
        ' The package names are joined into a single upgrade command with -y -f after them.
        Assert.Equal({"@echo off", "%ALLUSERSPROFILE%\chocolatey\choco.exe upgrade git 7zip -y -f"}, File.ReadAllLines(StartTests.Composants & "/Chocolatey/Dev.cmd"))
        Raise(f.tCtrlMain4bChoco_btnChocoSelectAll)
        ' Select All ticks the single list present.
        Assert.Equal(1, f.tCtrlMain4bChoco_chklbxChocos.CheckedItems.Count)
        ' "ev" is the end of "Dev", so removing ev must keep both Dev.cmd and its entry.
        File.WriteAllText(StartTests.Composants & "/Chocolatey/ev.cmd", "")
        f.chocoList.Add(StartTests.Composants & "/Chocolatey/ev.cmd") : f.tCtrlMain4bChoco_chklbxChocos.Items.Add("ev")
        f.tCtrlMain4bChoco_chklbxChocos.SelectedItem = "ev"
        Raise(f.tCtrlMain4bChoco_btnChocoRemove)
        Assert.Equal({"Dev"}, Items(f.tCtrlMain4bChoco_chklbxChocos))
        Assert.True(File.Exists(StartTests.Composants & "/Chocolatey/Dev.cmd"))
        ' The search "de" finds Dev regardless of case and selects it, so Remove then deletes
        ' Dev.cmd.
        f.tCtrlMain4bChoco_tbxSearch.Text = "de"
        Raise(f.tCtrlMain4bChoco_btnSearch)
        Raise(f.tCtrlMain4bChoco_btnChocoRemove)
        Assert.False(File.Exists(StartTests.Composants & "/Chocolatey/Dev.cmd"))
    End Sub

    <Fact>
    Public Sub MikitModulesAreExtractedListedAndRemoved()
        Dim src As String = StartTests.Run & "/mikit"
        Directory.CreateDirectory(src)
        File.WriteAllText(src & "/Tool.cmd", "@echo off")
        ' A .mikit is built as a zip archive with the 7z command, holding Tool.cmd.
        Process.Start("7z", "a -tzip """ & StartTests.Run & "/Tool.mikit"" """ & src & "/Tool.cmd""").WaitForExit()
        ' The dialog's FileName is set as if the file had been picked, and the worker is then
        ' started directly.
        f.mFormTheme_ofdMikit.FileName = StartTests.Run & "/Tool.mikit"
        f.bgwMikit.RunWorkerAsync()
        WaitFor(Function() Items(f.tCtrlMain5Modules_chklbxModules).SequenceEqual({"Tool"}))
        ' The module is extracted into Modules/<name>/.
        Assert.True(File.Exists(StartTests.Composants & "/Modules/Tool/Tool.cmd"))
        ' "oo" is part of "Tool", so removing oo must delete only its own folder.
        Directory.CreateDirectory(StartTests.Composants & "/Modules/oo")
        f.mikitList.Add(StartTests.Composants & "/Modules/oo/oo.cmd") : f.tCtrlMain5Modules_chklbxModules.Items.Add("oo")
        f.tCtrlMain5Modules_chklbxModules.SelectedItem = "oo"
        Raise(f.tCtrlMain5Modules_btnMikitRemove)
        Assert.True(Directory.Exists(StartTests.Composants & "/Modules/Tool"))
        Assert.False(Directory.Exists(StartTests.Composants & "/Modules/oo"))
        Raise(f.tCtrlMain5Modules_btnMikitRemoveAll)
        Assert.False(Directory.Exists(StartTests.Composants & "/Modules/Tool"))
    End Sub

    <Fact>
    Public Sub WindowsAppsListSearchSelectAndWebExperience()
        ' At start the list shows the two apps present on the system.
        Assert.Equal({"Microsoft.BingWeather", "Microsoft.ZuneMusic"}, Items(f.tCtrlMain8W10Apps_chklbxMAW10))
        Raise(f.tCtrlMain8W10Apps_AddWebExp)
        Assert.Contains("MicrosoftWindows.Client.WebExperience", Items(f.tCtrlMain8W10Apps_chklbxMAW10))
        f.tCtrlMain8W10_tbxSearch.Text = "zune"
        Raise(f.tCtrlMain8W10_btnSearch)
        ' The search selects the first item containing the text, ignoring case.
        Assert.Equal("Microsoft.ZuneMusic", f.tCtrlMain8W10Apps_chklbxMAW10.SelectedItem)
        Raise(f.tCtrlMain8_btnSelectAll)
        ' Select All also ticks the WebExperience entry that was added, which makes 3.
        Assert.Equal(3, f.tCtrlMain8W10Apps_chklbxMAW10.CheckedItems.Count)
    End Sub

    <Fact>
    Public Sub WarningsPanelOpensSettingsAndCloses()
        Raise(f.mFormTheme_btnNetworkSett)
        Raise(f.mFormTheme_btnRestoreSett)
        Raise(f.mFormTheme_btnInfoMaj)
        Assert.True(Global.LANNOREL.My.MyProject.Forms.mFormChangelog.Visible)
        ' Setting the default instance to Nothing disposes the changelog form, so it is not left
        ' open after the test.
        Global.LANNOREL.My.MyProject.Forms.mFormChangelog = Nothing
        Raise(f.mFormTheme_btnWarnOK)
        ' OK closes the warnings panel and slides the settings panel out.
        Assert.Equal(750, f.tCtrlSettings.Left)
        ' Both panels are opened through commands that are not waited for, so the test polls the
        ' journal until both appear.
        WaitFor(Function() Journal().Contains("ncpa.cpl") AndAlso Journal().Contains("RunDll32.exe shell32.dll,Control_RunDLL sysdm.cpl,,4"))
    End Sub

    <Fact>
    Public Sub UpdateCheckAndSelfUpdate()
        ' The served version is higher than the running one, so the check at start reports an
        ' update.
        Serve("updates.example/updates/LANNOREL/vers.txt", "99.0.0.0")
        Serve("www.deployment.example/updates/LANNOREL/update64.exe", "MZ")
        ' A second form is started after serving the files, so its check at start reads them.
        Dim g As mForm = StartTests.Start("en-US")
        ' The version file is deleted at once, so later tests are not offered an update.
        File.Delete(StartTests.Run & "/www/updates.example/updates/LANNOREL/vers.txt")
        Assert.Equal("Update available, click Update", g.tCtrlSettings2Update_lblUpdate.Text)
        Raise(g.tCtrlSettings2Update_lnkGetUpdate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        WaitFor(Function() g.tCtrlSettings2Update_lnkGetUpdate.Enabled)
        ' The update is downloaded next to the program with the served content.
        Assert.Equal("MZ", File.ReadAllText(Path.Combine(Application.StartupPath, "update64.exe")))
        File.Delete(Path.Combine(Application.StartupPath, "update64.exe"))
    End Sub

    <Fact>
    Public Sub AdminAccountEnableLogsOffAndDisable()
        ' The account name follows the system language, not the interface language, so it stays
        ' "administrator".
        f.tCtrlSettings4Settings_cbxLang.SelectedIndex = 0 ' French interface, English system
        Raise(f.tCtrlSettings4Settings_btnEnableAdmin)
        Raise(f.tCtrlSettings4Settings_btnDisableAdmin)
        ' The three calls must be journaled next to each other, in this order, joined by line
        ' feeds.
        Assert.Contains("net user administrator /active:yes" & vbLf & "ExitWindowsEx 0 65536" & vbLf & "net user administrator /active:no", Journal())
    End Sub

    <Fact>
    Public Sub RemoveLogsDeletesTheLogsFolder()
        f.logsPath = StartTests.Run & "/logs"
        Directory.CreateDirectory(f.logsPath & "/chocolatey")
        File.WriteAllText(f.logsPath & "/chocolatey/choco.log", "")
        File.WriteAllText(f.logsPath & "/LANNOREL.log", "")
        Raise(f.tCtrlSettings4Settings_btnRmLogs)
        ' The whole folder goes, together with the subfolder and the files in it.
        Assert.False(Directory.Exists(f.logsPath))
    End Sub

    <Fact>
    Public Sub ToolsMenuLinksAndShutdownButtons()
        For Each item As ToolStripItem In {f.mFormTheme_tbarToolsMsConfig, f.mFormTheme_tbarToolsProgrammes, f.mFormTheme_tbarToolsHBR, f.mFormTheme_tbarToolsDoubleDriver, f.mFormTheme_tbarRegeditDefaultProfil_Load, f.mFormTheme_tbarRegeditDefaultProfil_Unload, f.mFormTheme_tbarRstrui}
            Raise(item)
        Next
        Raise(f.tCtrlSettings1About_lnkDonate, "OnLinkClicked", New LinkLabelLinkClickedEventArgs(Nothing))
        Raise(f.mFormTheme_btnShutdown)
        Raise(f.mFormTheme_btnReboot)
        ' Each item starts its command without waiting, so every expected call is polled for;
        ' Contains searches the whole text, so the order of the calls does not matter.
        For Each called As String In {"MSConfig", "appwiz.cpl", "hbr.exe", "dd.exe", "composants/bin/load.cmd", "regedit.exe", "composants/bin/unload.cmd", "sysdm.cpl,,4", "http://www.deployment.example/portal/donate.html", "ExitWindowsEx 1 65536", "ExitWindowsEx 2 65536"}
            WaitFor(Function() Journal().Contains(called))
        Next
    End Sub
End Class
