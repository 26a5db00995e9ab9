Imports System.Globalization
Imports System.Reflection
Imports System.Threading

' Each test starts pForm as the program does (its default instance, Load, the update check on
' sium_apps.xml served by the server stand-in) and runs one of its tasks. Run under
' stubs/windows/host.
Public Class PFormTests
    Implements IDisposable

    ''' <summary>
    ''' Root folder of the run, taken from WINHOST_RUN. Served files go under its /www and /answers
    ''' subfolders, and the tests reach the program's drive through paths such as RunDir &amp;
    ''' "/C/Program Files/...".
    ''' </summary>
    Shared ReadOnly RunDir As String = Environment.GetEnvironmentVariable("WINHOST_RUN")
    ''' <summary>
    ''' Three folders above the test binaries. Serve copies the tests' own www and answers trees
    ''' from here.
    ''' </summary>
    Shared ReadOnly DataDir As String = Path.GetFullPath(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../.."))
    ''' <summary>
    ''' The full hive-prefixed form that Registry.SetValue and GetValue need. Start deletes the same
    ''' key through Registry.LocalMachine with the relative path instead.
    ''' </summary>
    Const SiumKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\SiumUpdate"
    ''' <summary>
    ''' Form under test. Start sets it, and Dispose disposes it.
    ''' </summary>
    Private f As IxroDor.pForm

    ''' <summary>
    ''' The order matters. Files are served and the registry cleared first, so no earlier test's
    ''' state is seen. Then preset writes its values, the culture is set, and only then is the form
    ''' shown. Start returns once the status label reads "OK".
    ''' </summary>
    Private Function Start(Optional culture As String = "en-US", Optional preset As Action = Nothing) As IxroDor.pForm
        Serve("/www")
        Serve("/answers")
        ' The False argument means a key that is already missing raises no exception.
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\SelreLia\SiumUpdate", False)
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\SelreLia\LANNOREL", False)
        Control.CheckForIllegalCrossThreadCalls = True ' a control used off its thread throws, as in .NET under a debugger
        ' Runs after the keys are cleared but before Load, so whatever it writes is what Load
        ' reads.
        If preset IsNot Nothing Then preset()
        Dim saved As CultureInfo = Thread.CurrentThread.CurrentUICulture
        ' The culture is in force only while Show runs Load. Finally restores it even if Show
        ' throws. For example, passing "fr-FR" makes LbLngs read "FR".
        Thread.CurrentThread.CurrentUICulture = New CultureInfo(culture)
        Try
            ' The My.Forms default instance, the same object the program itself uses.
            f = Global.IxroDor.My.MyProject.Forms.pForm
            f.Show()
        Finally
            Thread.CurrentThread.CurrentUICulture = saved
        End Try
        ' WaitFor fails the test if "OK" does not appear within 30 seconds.
        WaitFor(Function() f.LbStatut.Text = "OK")
        Return f
    End Function

    ' Copies the tests' files into the run folder, leaving alone those already there as they are
    ' (other parts' tests read some of the same files at the same time).
    Private Shared Sub Serve(folder As String)
        ' Walks every file in the source folder, subfolders included.
        For Each src As String In Directory.GetFiles(DataDir & folder, "*", SearchOption.AllDirectories)
            ' Removes the source root from the path and puts the run root in its place. For
            ' example, DataDir & "/www/a/b.html" becomes RunDir & "/www/a/b.html".
            Dim dst As String = RunDir & folder & src.Substring((DataDir & folder).Length)
            ' A file that a previous test deleted, such as index.html, fails File.Exists and so
            ' gets copied back. A file whose bytes differ is overwritten.
            If File.Exists(dst) AndAlso File.ReadAllBytes(dst).SequenceEqual(File.ReadAllBytes(src)) Then Continue For
            Directory.CreateDirectory(Path.GetDirectoryName(dst))
            File.Copy(src, dst, True)
        Next
    End Sub

    ''' <summary>
    ''' Polls every 20 ms and pumps messages with DoEvents, so BeginInvoke calls and
    ''' background-worker completions reach the form on this thread. The final Assert calls done
    ''' again, so a condition met exactly at the deadline still passes.
    ''' </summary>
    Private Shared Sub WaitFor(done As Func(Of Boolean), Optional seconds As Integer = 30)
        Dim limit As Date = Date.Now.AddSeconds(seconds)
        Do Until done() OrElse Date.Now > limit
            Application.DoEvents()
            Thread.Sleep(20)
        Loop
        Assert.True(done(), "timed out")
    End Sub

    ''' <summary>
    ''' Finds the protected method by name on Control, for example "OnClick" or "OnDoubleClick", and
    ''' passes it an empty EventArgs. Invoke dispatches virtually, so handlers attached to c still
    ''' fire even for controls without PerformClick.
    ''' </summary>
    Private Shared Sub Raise(c As Control, onEvent As String)
        GetType(Control).GetMethod(onEvent, BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Reads the file named by WINHOST_JOURNAL. The tests search it for the command lines and
    ''' addresses the form launched.
    ''' </summary>
    Private Shared Function Journal() As String
        Return File.ReadAllText(Environment.GetEnvironmentVariable("WINHOST_JOURNAL"))
    End Function

    ''' <summary>
    ''' f stays Nothing if Start never ran.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        If f IsNot Nothing Then f.Dispose()
    End Sub

    <Fact>
    Public Sub Load_ListsNewerVersionsInFrench()
        ' The recorded Autoruns version equals the served one, so Autoruns must not be offered.
        Start("fr-FR", Sub() Registry.SetValue(SiumKey, "Autoruns", "14.11"))
        Assert.Equal("FR", f.LbLngs.Text)
        Assert.Contains("AeroAdmin 4.9.0", f.CkSelect.Items.Cast(Of String))
        Assert.Contains("Notepad++ (x86) 8.6.2", f.CkSelect.Items.Cast(Of String))
        Assert.Contains("WITweaker 9.9.9.9", f.CkSelect.Items.Cast(Of String))
        Assert.DoesNotContain("Autoruns 14.11", f.CkSelect.Items.Cast(Of String))
        Assert.Contains("Regedix 1.0", f.CkSelectOptional.Items.Cast(Of String))
        ' The count in the French message has to match the number of listed updates.
        Assert.Equal(f.CkSelect.Items.Count & " mises à jour sont disponibles pour téléchargement", f.LabelMajNbr.Text)
    End Sub

    <Fact>
    Public Sub Load_ComparesVersionsNumberByNumber()
        ' "1.9" sorts after "1.10" as text. Listing 1.10 therefore shows the parts are compared as
        ' numbers, where 10 beats 9.
        Start(preset:=Sub()
                          Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\SelreLia\LANNOREL\uninstall", "TweaksIum", "1")
                          Registry.SetValue(SiumKey, "TweaksLANNOREL", "1.9")
                      End Sub)
        Assert.Contains("Tweaks LANNOREL 1.10", f.CkSelect.Items.Cast(Of String))
    End Sub

    <Fact>
    Public Sub CheckAgain_UnreachableServerShowsNoConnection()
        Start()
        ' With the portal page gone, the next check cannot reach the server. The following test's
        ' Serve copies the page back.
        File.Delete(RunDir & "/www/www.update-portal.example/index.html")
        f.BtnRefresh.PerformClick()
        Assert.StartsWith("No internet connection available.", f.tCtrlSettings2Update_lblUpdate.Text)
        Assert.Empty(f.CkSelect.Items)
    End Sub

    <Fact>
    Public Sub Refresh_ListsTheAppsAgainWhenTheOptionalTabIsGone()
        ' Creates the desktop runtime folder before Load runs.
        Directory.CreateDirectory(RunDir & "/C/Program Files/dotnet/shared/Microsoft.WindowsDesktop.App")
        Start(preset:=Sub()
                          Registry.SetValue(SiumKey, "Regedix", "1.0")
                          Registry.SetValue(SiumKey, "Keepass", "2.57")
                      End Sub)
        f.TabControl.SelectedTab = f.Tab2
        ' Cleared so that a non-empty value after the click can only have come from the refresh.
        f.LbChocoWingetNbr.Text = ""
        f.BtnRefresh.PerformClick()
        Assert.NotEqual("", f.LbChocoWingetNbr.Text)
    End Sub

    <Fact>
    Public Sub InstallSelected_ExtractsRecordsAndStartsTheAgent()
        ' Removed before Start, so Load runs without 7z.exe in place.
        File.Delete(RunDir & "/C/Program Files/7-Zip/7z.exe")
        Start()
        For Each item As String In {"7-Zip Console", "Autoruns 14.11", "Notepad++ (x86) 8.6.2", "Agent Softs'Ium Update 5.0.3"}
            ' Ticks only the items that are listed. IndexOf would give -1 for an absent item, and
            ' SetItemChecked would throw.
            If f.CkSelect.Items.Contains(item) Then f.CkSelect.SetItemChecked(f.CkSelect.Items.IndexOf(item), True)
        Next
        f.BtnInstallSium.PerformClick()
        ' Waits until the worker has stopped and the journal shows updSIUM.exe at the start of a
        ' line.
        WaitFor(Function() Not f.BCWPacksDL.IsBusy AndAlso Journal().Contains(vbLf & "updSIUM.exe"), 60)
        Assert.True(File.Exists(RunDir & "/C/Softs'Ium/Autoruns/Autoruns64.exe"))
        Assert.True(File.Exists(RunDir & "/C/Program Files (x86)/Notepad++/notepad++.exe"))
        Assert.False(File.Exists(RunDir & "/C/Program Files (x86)/Notepad++/readme.txt"))
        Assert.Equal("14.11", Registry.GetValue(SiumKey, "Autoruns", Nothing))
        Assert.Contains("taskkill.exe /im Autoruns.exe /f", Journal())
        Assert.DoesNotContain("Autoruns 14.11", f.CkSelect.Items.Cast(Of String))
        Assert.StartsWith("Time left - ", f.tCtrlSettings2Update_lblTime.Text)
        ' Removes the launched updater from the startup folder so it does not stay there for later
        ' tests.
        File.Delete(Application.StartupPath & "/updSIUM.exe")
    End Sub

    <Fact>
    Public Sub InstallSelected_MissingFileIsReportedAndTheOthersInstall()
        Start()
        ' AeroAdmin's file is gone from the server, but Autoruns can still install.
        File.Delete(RunDir & "/www/www.updates-server.example/files/AeroAdmin.exe")
        f.CkSelect.SetItemChecked(f.CkSelect.Items.IndexOf("AeroAdmin 4.9.0"), True)
        f.CkSelect.SetItemChecked(f.CkSelect.Items.IndexOf("Autoruns 14.11"), True)
        f.BtnInstallSium.PerformClick()
        WaitFor(Function() f.PnMenusBar.Enabled, 60)
        Assert.Contains("AeroAdmin 4.9.0 : [ERROR] Not found", f.TBErrors.Text)
        ' The failed item is taken off the list as well.
        Assert.DoesNotContain("AeroAdmin 4.9.0", f.CkSelect.Items.Cast(Of String))
        Assert.Equal("14.11", Registry.GetValue(SiumKey, "Autoruns", Nothing))
    End Sub

    <Fact>
    Public Sub InstallSelected_FailedDownloadIsNotRecorded()
        ' With 2.5 recorded, Keepass 2.57 is offered. Once French.lngx is removed from the server,
        ' the test expects Keepass's version to stay 2.5 while Notepad's becomes 8.6.2.
        Start(preset:=Sub() Registry.SetValue(SiumKey, "Keepass", "2.5"))
        File.Delete(RunDir & "/www/www.updates-server.example/files/French.lngx")
        For Each item As String In {"Notepad++ (x86) 8.6.2", "Keepass 2.57"}
            If f.CkSelect.Items.Contains(item) Then f.CkSelect.SetItemChecked(f.CkSelect.Items.IndexOf(item), True)
        Next
        f.BtnInstallSium.PerformClick()
        WaitFor(Function() Registry.GetValue(SiumKey, "Notepad", Nothing) = "8.6.2" AndAlso Not f.BCWPacksDL.IsBusy, 60)
        Assert.Equal("2.5", Registry.GetValue(SiumKey, "Keepass", Nothing))
    End Sub

    <Fact>
    Public Sub InstallRegedix_WritesItsCommandAndShortcut()
        ' Made in advance because WshShortcut.Save, like Windows, does not create a missing
        ' folder.
        Dim menu As String = RunDir & "/C/ProgramData/Microsoft/Windows/Start Menu/Programs/Softs'Ium"
        Directory.CreateDirectory(menu)
        Start(preset:=Sub() Registry.SetValue(SiumKey, "Regedix", "0.9"))
        f.CkSelect.SetItemChecked(f.CkSelect.Items.IndexOf("Regedix 1.0"), True)
        f.BtnInstallSium.PerformClick()
        WaitFor(Function() f.PnMenusBar.Enabled, 60)
        Dim exe As String = Environment.GetEnvironmentVariable("SystemDrive") & "\Softs'Ium\Regedix\Regedix.exe"
        ' The empty value name reads the key's default value.
        Assert.Equal(exe, Registry.GetValue("HKEY_CLASSES_ROOT\CLSID\{20D04FE0-3AEA-1069-A2D8-08002B30309D}\shell\1-regedit\command", "", Nothing))
        Assert.Contains("TargetPath=" & exe, File.ReadAllText(menu & "/Regedix.lnk"))
    End Sub

    <Fact>
    Public Sub AddOptional_MovesThePackageToTheUpdates()
        Start()
        f.TabControl.SelectedTab = f.Tab1
        Dim i As Integer = f.CkSelectOptional.Items.IndexOf("Regedix 1.0")
        f.CkSelectOptional.SelectedIndex = i
        f.CkSelectOptional.SetItemChecked(i, True)
        f.BtnAddOptPckSium.PerformClick()
        ' Moving a package also ticks it in the updates list.
        Assert.Contains("Regedix 1.0", f.CkSelect.CheckedItems.Cast(Of String))
        Assert.DoesNotContain("Regedix 1.0", f.CkSelectOptional.Items.Cast(Of String))
        Assert.Equal(f.LabelInfoboxSiumPlus, f.InfoBox.Text)
    End Sub

    <Fact>
    Public Sub Agent_StaysTickedAndInfoBoxOpensItsPage()
        Start()
        Dim i As Integer = f.CkSelect.Items.IndexOf("Agent Softs'Ium Update 5.0.3")
        ' After unticking the agent and moving the selection away, the test expects the agent to
        ' be ticked again.
        f.CkSelect.SetItemChecked(i, False)
        f.CkSelect.SelectedIndex = If(i = 0, 1, 0)
        Assert.True(f.CkSelect.GetItemChecked(i))
        ' Clicking the info box is expected to launch the agent's page, which then shows up in the
        ' journal.
        Raise(f.InfoBox, "OnClick")
        WaitFor(Function() Journal().Contains("https://www.vendor-portal.example/portail/agent-update/"))
    End Sub

    <Fact>
    Public Sub ChocoAndWinget_ListTheirOutdatedCount()
        Start()
        f.TabControl.SelectedTab = f.Tab2
        f.RdChoco.Checked = True
        WaitFor(Function() f.LbChocoWingetNbr.Text = "Chocolatey has determined 2 package(s) are outdated.")
        ' Switching the radio button must replace the Chocolatey count with winget's.
        f.RdWinget.Checked = True
        WaitFor(Function() f.LbChocoWingetNbr.Text = "1 upgrades available.")
    End Sub

    <Fact>
    Public Sub UpgradeAll_ReleasesTheWindowWhenDone()
        Start()
        f.TabControl.SelectedTab = f.Tab2
        f.RdChoco.Checked = True
        f.BtnInstallApps.PerformClick()
        ' Wait is true right after the click, so the upgrade runs without blocking the click.
        Assert.True(f.Wait)
        WaitFor(Function() f.Wait = False)
        Assert.True(f.TabControl.Enabled)
        Assert.Contains("choco upgrade all -y", Journal())
    End Sub

    <Fact>
    Public Sub Settings_OpensHelpAndSavesTheNotepadChoice()
        Start()
        Dim help As IxroDor.helpForm = Global.IxroDor.My.MyProject.Forms.helpForm
        ' Queued before the click, this runs when messages are next pumped, which happens while
        ' the click handler has the help window open. It unticks the box and closes the window,
        ' letting PerformClick return.
        f.BeginInvoke(New MethodInvoker(Sub()
                                            help.CkUpdNPP.Checked = False
                                            help.BtnClose.PerformClick()
                                        End Sub))
        f.BtnSettings.PerformClick()
        ' Unticking the box stores NppOFF as 1.
        Assert.Equal(1, Registry.GetValue(SiumKey, "NppOFF", Nothing))
        Assert.Equal(CultureInfo.CurrentUICulture.Name, help.tCtrlSettings1About_lblLangageOS.Text)
    End Sub

    <Fact>
    Public Sub Settings_ResetWithoutTheVersionsKeyReloadsTheList()
        Start()
        Dim help As IxroDor.helpForm = Global.IxroDor.My.MyProject.Forms.helpForm
        f.BeginInvoke(New MethodInvoker(Sub() help.CkResetVer.Checked = True))
        ' The three queued calls run in order. This one answers Yes on whatever form is newest at
        ' that moment, the confirmation raised by ticking the reset box, before help closes.
        f.BeginInvoke(New MethodInvoker(Sub() Application.OpenForms.Cast(Of Form).Last().DialogResult = DialogResult.Yes))
        f.BeginInvoke(New MethodInvoker(AddressOf help.Close))
        f.BtnSettings.PerformClick()
        Assert.Contains("Reset All Settings", f.CkSelect.Items.Cast(Of String))
        ' A shared flag that the reset sets. It is cleared here so later tests do not see it.
        IxroDor.loadSettings.ResetSIUM = False
    End Sub

    <Fact>
    Public Sub SelectAll_TicksThenUnticksEverything()
        Start()
        f.BtnSelectAll.PerformClick()
        Assert.Equal(f.CkSelect.Items.Count, f.CkSelect.CheckedItems.Count)
        ' A second click on the same button unticks every item.
        f.BtnSelectAll.PerformClick()
        Assert.Empty(f.CkSelect.CheckedItems)
    End Sub

    <Fact>
    Public Sub StatusClickShowsErrorsAndDoubleClickHidesThem()
        Start()
        f.TBErrors.Text = "Regedix : [ERROR] Not found"
        ' Clicking the status label shows the error box, and double-clicking the box hides it
        ' again.
        Raise(f.LbStatut, "OnClick")
        Assert.True(f.TBErrors.Visible)
        Raise(f.TBErrors, "OnDoubleClick")
        Assert.False(f.TBErrors.Visible)
    End Sub
End Class
