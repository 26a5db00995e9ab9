''' <summary>
''' Runs the Install button's own handler on a prepared selection, under the stand-in host
''' (SystemDrive, registry and journal of the run), and looks for the trace each ticked option leaves.
''' </summary>
Public Class InstallTests
    Private f As Global.LANNOREL.mForm
    Private Const Flags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public

    ' A control, field or list of the form by its name (they are Friend or Private in the program).
    Private Function M(name As String) As Object
        Dim p = f.GetType.GetProperty(name, Flags)
        Return If(p IsNot Nothing, p.GetValue(f), f.GetType.GetField(name, Flags).GetValue(f))
    End Function

    <Fact>
    Public Sub InstallAppliesEachTickedOptionAndLogsAFailedStep()
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        Dim run As String = Environment.GetEnvironmentVariable("WINHOST_RUN")
        Dim etc As String = Environment.GetEnvironmentVariable("SystemDrive") & "/Windows/System32/drivers/etc"
        Directory.CreateDirectory(etc)
        File.WriteAllLines(etc & "/hosts", {"127.0.0.1 localhost"})
        File.WriteAllLines(run & "/ads.host", {"0.0.0.0 ads.example", "127.0.0.1 localhost"})
        File.WriteAllLines(run & "/Dev.cmd", {"@echo off"})

        f = New Global.LANNOREL.mForm()
        f.GetType.GetField("portablePath", Flags).SetValue(f, Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "composants"))
        f.GetType.GetField("logsPath", Flags).SetValue(f, run & "/logs")
        M("tCtrlMain1General_chkThisPCContextMenu").Checked = True
        M("tCtrlMain1General_rdbServicesPrudence").Checked = True
        M("tCtrlMain3Fonctions_chkCortanaOff").Checked = True
        M("tCtrlMain4Autre_chkDNSOff").Checked = True
        M("tCtrlMain4Autre_rdbInfosOEMOn").Checked = True
        M("tCtrlMain4Autre_tbxManufacturer").Text = "Maker"
        M("hostsList").AddRange({run & "/missing.host", run & "/ads.host"})
        M("tCtrlMain4Autre_chklbxHosts").Items.AddRange({"missing", "ads"})
        M("chocoList").Add(run & "/Dev.cmd")
        M("tCtrlMain4bChoco_chklbxChocos").Items.Add("Dev")
        M("tCtrlMain8W10Apps_chklbxMAW10").Items.Add("Microsoft.BingNews")
        For Each list As String In {"tCtrlMain4Autre_chklbxHosts", "tCtrlMain4bChoco_chklbxChocos", "tCtrlMain8W10Apps_chklbxMAW10"}
            For i As Integer = 0 To M(list).Items.Count - 1
                M(list).SetItemChecked(i, True)
            Next
        Next
        M("mFormTheme_rdbShowMessage").Checked = True

        f.GetType.GetMethod("mFormTheme_btnInstall_Click", Flags).Invoke(f, {Nothing, EventArgs.Empty})
        Dim deadline As Date = Now.AddSeconds(60)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop While M("bgwInstall").IsBusy AndAlso Now < deadline

        Dim log As String() = File.ReadAllLines(Directory.GetFiles(run & "/logs", "LANNOREL.*.log").Single)
        ' restore point (ticked by default), UAC, 2 General, 1 Fonctions, OEM, DNS, 2 hosts, 1 Chocolatey, 1 app
        Assert.Equal(11, log.Length)
        Assert.Single(log, Function(l) l.StartsWith("× "))
        Assert.StartsWith("× Fichier Hosts : missing", log(7))
        Assert.Equal(100, M("mFormTheme_pgb").Value)
        Assert.StartsWith("√√ End of installation", M("mFormTheme_lbxInstallLog").Items(M("mFormTheme_lbxInstallLog").Items.Count - 1))
        Assert.Equal(0, CInt(Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Policies\Microsoft\Windows\Windows Search", "AllowCortana", -1)))
        Assert.Equal("Maker", Microsoft.Win32.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\OEMInformation", "Manufacturer", Nothing))
        Assert.Equal({"127.0.0.1 localhost", "0.0.0.0 ads.example"}, File.ReadAllLines(etc & "/hosts"))
        Dim journal As String = File.ReadAllText(Environment.GetEnvironmentVariable("WINHOST_JOURNAL"))
        For Each trace As String In {"Checkpoint-Computer", "ThisPC.reg", "RemoteRegistry", "Dnscache", "Dev.cmd", "Remove-AppxPackage"}
            Assert.Contains(trace, journal)
        Next
    End Sub
End Class
