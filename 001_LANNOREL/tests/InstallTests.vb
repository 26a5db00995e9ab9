''' <summary>
''' Runs the Install button's own handler on a prepared selection, under the stand-in host
''' (SystemDrive, registry and journal of the run), and looks for the trace each ticked option leaves.
''' </summary>
Public Class InstallTests
    Private ReadOnly f As Global.LANNOREL.mForm
    ''' <summary>
    ''' The run folder comes from the environment, and every path of these tests derives from it.
    ''' </summary>
    Private ReadOnly run As String = Environment.GetEnvironmentVariable("WINHOST_RUN")
    Private ReadOnly etc As String = Environment.GetEnvironmentVariable("SystemDrive") & "/Windows/System32/drivers/etc"
    ''' <summary>
    ''' A field initializer runs before the constructor body, so the offset is taken before this
    ''' test does anything.
    ''' </summary>
    Private ReadOnly journalStart As Long = New FileInfo(run & "/journal").Length
    Private Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ' A control, field or list of the form by its name (they are Friend or Private in the program).
    Private Function M(name As String) As Object
        ' WithEvents controls are properties, so properties are tried first and plain fields
        ' after; a name that is neither fails with a NullReferenceException.
        Dim p = f.GetType.GetProperty(name, Flags)
        ' The result is an Object, so late binding lets tests use .Checked, .Items and .Text on
        ' it.
        Return If(p IsNot Nothing, p.GetValue(f), f.GetType.GetField(name, Flags).GetValue(f))
    End Function

    ' A new form whose install logs to a new folder of the run, with the end message chosen.
    Public Sub New()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        ' Old logs are removed so that only this test's log file is found.
        If Directory.Exists(run & "/logs") Then Directory.Delete(run & "/logs", True)
        Directory.CreateDirectory(etc)
        f = New Global.LANNOREL.mForm()
        ' The components folder is the one beside the test binaries.
        f.GetType.GetField("portablePath", Flags).SetValue(f, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "composants"))
        f.GetType.GetField("logsPath", Flags).SetValue(f, run & "/logs")
        ' The end option is a message, not a shutdown or reboot.
        M("mFormTheme_rdbShowMessage").Checked = True
    End Sub

    ' Clicks Install, waits for the install to end and returns its log.
    Private Function Install() As String()
        f.GetType.GetMethod("mFormTheme_btnInstall_Click", Flags).Invoke(f, {Nothing, EventArgs.Empty})
        Dim deadline As Date = Now.AddSeconds(60)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While M("bgwInstall").IsBusy AndAlso Now < deadline
        ' One more pump runs RunWorkerCompleted, which is posted after IsBusy turns False.
        Application.DoEvents()
        If Not Directory.Exists(run & "/logs") Then Return Nothing
        ' Single throws unless exactly one log file matches.
        Return File.ReadAllLines(Directory.GetFiles(run & "/logs", "LANNOREL.*.log").Single)
    End Function

    ' Ticks the items of a list of the form after adding them.
    Private Sub Tick(list As String, ParamArray items As String())
        M(list).Items.AddRange(items)
        For i As Integer = 0 To items.Length - 1
            ' Ticking goes by index from 0, so the list must be empty before the items are added.
            M(list).SetItemChecked(i, True)
        Next
    End Sub

    <Fact>
    Public Sub InstallAppliesEachTickedOptionAndLogsAFailedStep()
        File.WriteAllLines(etc & "/hosts", {"127.0.0.1 localhost"})
        File.WriteAllLines(run & "/ads.host", {"0.0.0.0 ads.example", "127.0.0.1 localhost"})
        File.WriteAllLines(run & "/Dev.cmd", {"@echo off"})
        M("tCtrlMain1General_chkThisPCContextMenu").Checked = True
        M("tCtrlMain1General_rdbServicesPrudence").Checked = True
        M("tCtrlMain3Fonctions_chkCortanaOff").Checked = True
        M("tCtrlMain4Autre_chkDNSOff").Checked = True
        M("tCtrlMain4Autre_rdbInfosOEMOn").Checked = True
        M("tCtrlMain4Autre_tbxManufacturer").Text = "Maker"
        ' missing.host does not exist, which makes it the one failed step.
        M("hostsList").AddRange({run & "/missing.host", run & "/ads.host"})
        Tick("tCtrlMain4Autre_chklbxHosts", "missing", "ads")
        M("chocoList").Add(run & "/Dev.cmd")
        Tick("tCtrlMain4bChoco_chklbxChocos", "Dev")
        Tick("tCtrlMain8W10Apps_chklbxMAW10", "Microsoft.BingNews")

        Dim log As String() = Install()
        ' restore point (ticked by default), UAC, 2 General, 1 Fonctions, OEM, DNS, 2 hosts, 1 Chocolatey, 1 app
        Assert.Equal(11, log.Length)
        Assert.Single(log, Function(l) l.StartsWith("× "))
        ' In the logged order, restore point 0, UAC 1, General 2 and 3, Fonctions 4, OEM 5 and DNS
        ' 6, the missing list falls at index 7.
        Assert.StartsWith("× Fichier Hosts : missing", log(7))
        Assert.Equal(100, M("mFormTheme_pgb").Value)
        Assert.StartsWith("√√ End of installation", M("mFormTheme_lbxInstallLog").Items(M("mFormTheme_lbxInstallLog").Items.Count - 1))
        Assert.Equal(0, CInt(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\Windows Search", "AllowCortana", -1)))
        Assert.Equal("Maker", Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Manufacturer", Nothing))
        Dim journal As String = File.ReadAllText(Environment.GetEnvironmentVariable("WINHOST_JOURNAL"))
        For Each trace As String In {"Checkpoint-Computer", "ThisPC.reg", "RemoteRegistry", "Dnscache", "Dev.cmd", "Remove-AppxPackage"}
            Assert.Contains(trace, journal)
        Next
    End Sub

    <Fact>
    Public Sub AnInstallThatStopsIsShownAndNeitherEndsNorShutsDown()
        ' The journal is a file, so no folder can be created under it and the install stops.
        f.GetType.GetField("logsPath", Flags).SetValue(f, run & "/journal/logs") ' no folder can be made there
        M("mFormTheme_rdbShutdown").Checked = True
        Install()
        Assert.StartsWith("× ", M("mFormTheme_lbxInstallLog").Items(M("mFormTheme_lbxInstallLog").Items.Count - 1))
        ' Shutdown was chosen, yet the stopped install must not journal ExitWindowsEx.
        Assert.DoesNotContain("ExitWindowsEx", Text.Encoding.UTF8.GetString(File.ReadAllBytes(run & "/journal").Skip(CInt(journalStart)).ToArray()))
    End Sub

    <Fact>
    Public Sub HostsListsAreAppendedToTheHostsFileAsItIs()
        File.WriteAllText(etc & "/hosts", "#" & vbCrLf & "127.0.0.1 localhost")
        File.WriteAllLines(run & "/ads.host", {"0.0.0.0 ads.example", "#", "0.0.0.0 ads.example"})
        M("hostsList").Add(run & "/ads.host")
        Tick("tCtrlMain4Autre_chklbxHosts", "ads")
        Install()
        ' The existing lines are kept, and only new list lines are added: "#" is already there and
        ' the second ads line repeats the first.
        Assert.Equal({"#", "127.0.0.1 localhost", "0.0.0.0 ads.example"}, File.ReadAllLines(etc & "/hosts"))
    End Sub

    <Fact>
    Public Sub InstallChocolateyComesBeforeThePackageLists()
        ' With the Chocolatey folder gone, the install has to install it first.
        If Directory.Exists(Environment.GetEnvironmentVariable("ALLUSERSPROFILE") & "/chocolatey") Then Directory.Delete(Environment.GetEnvironmentVariable("ALLUSERSPROFILE") & "/chocolatey", True)
        File.WriteAllLines(run & "/Dev.cmd", {"@echo off", "%ALLUSERSPROFILE%\chocolatey\choco.exe upgrade git -y -f"})
        M("chocoList").Add(run & "/Dev.cmd")
        Tick("tCtrlMain4bChoco_chklbxChocos", "Dev")
        M("tCtrlMain4bChocolatey_chkEnableChoco").Checked = True
        Assert.DoesNotContain(Install(), Function(l) l.StartsWith("× "))
        Dim journal As String = Text.Encoding.UTF8.GetString(File.ReadAllBytes(run & "/journal").Skip(CInt(journalStart)).ToArray())
        ' The pattern requires the install script to come before Dev.cmd, with the upgrade line
        ' directly after Dev.cmd.
        Assert.Matches("chocolatey.org/install.ps1[^\n]*\n(.*\n)*.*Dev.cmd\nchoco.exe upgrade git -y -f", journal)
    End Sub
End Class
