namespace WIT.Tests
{
    /// <summary>
    /// The tweaker's features, each started from its control as the user does, on the stand-in host
    /// (journal, registry and files of the run folder).
    /// </summary>
    [Collection("WIT")]
    public class FeatureTests : IDisposable
    {
        private readonly Form1 form = new Form1();
        private readonly string run = Environment.GetEnvironmentVariable("WINHOST_RUN");
        private readonly int mark;

        static FeatureTests()
        {
            // BtnTemp empties %TEMP%: a folder of its own keeps the test run's own temporary files.
            var temp = Path.Combine(Path.GetTempPath(), "WIT");
            Directory.CreateDirectory(temp);
            foreach (var name in new[] { "TEMP", "TMP", "TMPDIR" }) Environment.SetEnvironmentVariable(name, temp);
        }

        public FeatureTests()
        {
            // As the start command does: C: in the program's folder leads to the system drive.
            System.Diagnostics.Process.Start("ln", "-sfn " + run + "/C C:").WaitForExit();
            form.XML_English = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WITLangs", "wit_english.xml");
            form.Show();
            Application.DoEvents();
            mark = File.ReadAllText(JournalFile).Length;
        }

        public void Dispose() => form.Dispose();

        private static string JournalFile => Environment.GetEnvironmentVariable("WINHOST_JOURNAL");

        /// <summary>The journal lines written since the test began, once one holds text.</summary>
        private string Journal(string text)
        {
            Pump(() => File.ReadAllText(JournalFile).Substring(mark).Contains(text));
            return File.ReadAllText(JournalFile).Substring(mark);
        }

        private static void Pump(Func<bool> done)
        {
            for (var i = 0; i < 750 && !done(); i++)
            {
                Application.DoEvents();
                System.Threading.Thread.Sleep(20);
            }
        }

        /// <summary>Raises an event of a control or component the way it raises it itself.</summary>
        private static void Raise(object target, string onEvent = "OnClick", EventArgs e = null) =>
            target.GetType().GetMethod(onEvent, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
                .Invoke(target, new object[] { e ?? EventArgs.Empty });

        /// <summary>Answers the next modal dialogs (message boxes, folder browser) in turn, as the user.</summary>
        private static void Answer(params DialogResult[] results)
        {
            var next = 0;
            var answered = new System.Collections.Generic.List<Form>();
            var timer = new System.Windows.Forms.Timer { Interval = 300 };
            timer.Tick += (s, e) =>
            {
                var forms = new Form[Application.OpenForms.Count];
                ((System.Collections.ICollection)Application.OpenForms).CopyTo(forms, 0);
                foreach (var open in forms)
                    if (open.Modal && !answered.Contains(open) && next < results.Length)
                    {
                        answered.Add(open);
                        // A common dialog takes its answer only through its own accept button.
                        if (open.GetType().FullName.Contains("CommonDialog")) open.AcceptButton.PerformClick();
                        else open.DialogResult = results[next];
                        next++;
                    }
                if (next == results.Length) timer.Stop();
            };
            timer.Start();
        }

        private static object Value(string key, string name) =>
            Registry.GetValue(key, name, null);

        [Theory]
        [InlineData("BtnTemp", "del /S /Q /F")]
        [InlineData("BtnSPrint", "Net start spooler")]
        [InlineData("BtnProtecF", "sfc /scannow")]
        [InlineData("BtnGpupdate", "gpupdate /force")]
        [InlineData("BtnClean", "cleanmgr.exe")]
        [InlineData("BtnMRT", "mrt.exe")]
        [InlineData("BtnActiveAdmin", "net user administrator /active:yes")]
        [InlineData("BtnDisableAdmin", "net user administrator /active:no")]
        [InlineData("BtnClearPref", "Prefetch")]
        [InlineData("BtnExplOpt", "Options_RunDLL 0")]
        [InlineData("BtnOpenUAC", "UserAccountControlSettings.exe")]
        [InlineData("BtnFW", "wf.msc")]
        [InlineData("BtnMsConfig", "msconfig.exe")]
        [InlineData("BtnOpenServices", "services.msc")]
        [InlineData("BtnFct", "optionalfeatures.exe")]
        [InlineData("BtnNetworkClassic", "ncpa.cpl")]
        [InlineData("BtnTools", "/name Microsoft.AdministrativeTools")]
        [InlineData("BtnDevmgmt", "devmgmt.msc")]
        [InlineData("BtnOpenRstrui", "rstrui.exe")]
        [InlineData("BtnVerifSign", "sigverif.exe")]
        [InlineData("BtnConfid", "ms-settings:privacy")]
        [InlineData("RD_ClassicB", "bcdedit.exe /set {default} bootmenupolicy Legacy")]
        [InlineData("RD_ModernB", "bcdedit.exe /set {default} bootmenupolicy Standard")]
        public void Button_RunsItsCommand(string control, string call)
        {
            Raise(typeof(Form1).GetProperty(control, System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).GetValue(form));

            Assert.Contains(call, Journal(call));
        }

        [Fact]
        public void ExpDrivers_ExportsIntoTheChosenFolder()
        {
            form.FolderBrowserDialogDrvExp.SelectedPath = run;
            Answer(DialogResult.OK, DialogResult.No);

            Raise(form.BtnExpDrivers);

            Assert.Contains("dism /online /export-driver /destination:" + run + "\\Backup_Drivers_WIT", Journal("dism"));
            Assert.True(Directory.Exists(run + "/Backup_Drivers_WIT"));
        }

        [Fact]
        public void AddUser_WaitsForTheConfirmationThenAddsAnAdmin()
        {
            for (var parent = form.BtnAddUs.Parent; parent != null; parent = parent.Parent)
                if (parent is TabPage page) form.LeftTabControl1.SelectedTab = page;
            form.TxtAddUs.Text = "bob";
            form.TxtAddUsPsw.Text = "pw";
            Assert.False(form.BtnAddUs.Visible);
            form.TxtAddUsPswC.Text = "pw";
            Assert.True(form.BtnAddUs.Visible);
            form.CkAdmin.Checked = true;
            Answer(DialogResult.OK);

            Raise(form.BtnAddUs);

            Assert.Contains("net user bob pw /add", Journal("net localgroup"));
            // The group of an English Windows, which the stand-in host is.
            Assert.Contains("net localgroup Administrators bob /add", Journal("net localgroup"));
        }

        [Fact]
        public void OkDNS_ResetsThenSetsFdnWithIPv6AndShowsTheDNS()
        {
            form.RdBtnDNSFDN.Checked = true;
            form.CkDNSipV6.Checked = true;
            form.LbDNS.Text = "DNS : 0.0.0.0";

            Raise(form.BtnOkDNS);

            var journal = Journal("2001:910:800::40");
            Assert.Contains("DnsJumper.exe /D /F", journal);
            Assert.Contains("DnsJumper.exe /F 80.67.169.12,80.67.169.40,2001:910:800::12,2001:910:800::40", journal);
            // The DNS of the connected interfaces take the place of those shown before; none where none is up.
            var dns = NetworkInterface.GetAllNetworkInterfaces().Where(n => n.OperationalStatus == OperationalStatus.Up)
                .SelectMany(n => n.GetIPProperties().DnsAddresses).Select(d => "DNS : " + d);
            Assert.Equal(dns, form.LbDNS.Lines.Where(l => l.StartsWith("DNS : ")));
        }

        [Fact]
        public void Autologon_AppliesThenDeletes()
        {
            const string winlogon = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon";
            form.TxtBName.Text = "bob";
            form.TxtBPWRD.Text = "pw";
            Assert.True(form.BtnAlApply.Enabled);

            Raise(form.BtnAlApply);
            Assert.Equal("1", Value(winlogon, "AutoAdminLogon"));
            Assert.Equal("bob", Value(winlogon, "DefaultUserName"));
            Assert.Equal("pw", Value(winlogon, "DefaultPassword"));

            Raise(form.BtnDelAL);
            Assert.Equal("0", Value(winlogon, "AutoAdminLogon"));
            Assert.Null(Value(winlogon, "DefaultPassword"));
        }

        [Fact]
        public void AplEmAppW8_WritesTheAppsFolder()
        {
            form.TxtFolderAppW8.Text = "D:\\WindowsApps";

            Raise(form.BtnApl_EmAppW8);

            Assert.Equal("D:\\WindowsApps", Value("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Appx", "PackageRoot"));
        }

        [Fact]
        public void NameEnreg_WritesOwnerAndOrganisation()
        {
            form.TxtNameEnr.Text = "Owner2";
            form.TxtOrg.Text = "Org2";

            Raise(form.BtnNameEnreg);

            Assert.Equal("Owner2", Value("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOwner"));
            Assert.Equal("Org2", Value("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOrganization"));
        }

        [Fact]
        public void MenuDelay_FollowsTheBarAndResets()
        {
            form.TbMSDelay.Value = 1000;
            Raise(form.TbMSDelay, "OnScroll");
            Assert.Equal("1000", form.LbTbMSDelay.Text);

            Raise(form.LbDef3);
            Assert.Equal(400, form.TbMSDelay.Value);
            Assert.Equal("400", form.LbTbMSDelay.Text);
        }

        [Fact]
        public void BootTab_ReadsTheBootMenuStyle()
        {
            Directory.CreateDirectory(run + "/answers");
            File.WriteAllText(run + "/answers/bcdedit.txt", "identifier              {current}\nbootmenupolicy          Legacy\n");

            form.LeftTabControl1.SelectedIndex = 2;

            Pump(() => form.RD_ClassicB.Checked);
            Assert.True(form.RD_ClassicB.Checked);
        }

        [Theory]
        [InlineData("prog")]
        [InlineData("my prog")]
        public void DnsJumper_IsDownloadedAndExtracted(string folder)
        {
            var prog = run + "/" + folder;
            Directory.CreateDirectory(prog + "/bin");
            typeof(Form1).GetField("Portable_path", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic).SetValue(form, prog);
            Directory.CreateDirectory(run + "/www/www.google.com");
            File.WriteAllText(run + "/www/www.google.com/index.html", "");
            Directory.CreateDirectory(run + "/www/www.selrelia.example/DL/TOOLS");
            File.WriteAllText(prog + "/DnsJumper.exe", "");
            System.Diagnostics.Process.Start("7z", "a " + run + "/www/www.selrelia.example/DL/TOOLS/DnsJumper.7z \"" + prog + "/DnsJumper.exe\"").WaitForExit();

            Raise(form.LnkDlDnsJumper, "OnLinkClicked", new LinkLabelLinkClickedEventArgs(null));

            Assert.True(File.Exists(prog + "/bin/DnsJumper/DnsJumper.exe"));
            Assert.False(File.Exists(prog + "/bin/DnsJumper.7z"));
        }

        [Fact]
        public void PowerMenu_StaysOnOnlyWithItsCommandKey()
        {
            const string command = "SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Explorer\\CommandStore\\shell\\shutdown\\command";
            Registry.LocalMachine.DeleteSubKeyTree(command, false);
            form.CkPowerM.Checked = true;
            Assert.False(form.CkPowerM.Checked);

            Registry.LocalMachine.CreateSubKey(command).Close();
            form.CkPowerM.Checked = true;
            Assert.True(form.CkPowerM.Checked);
        }

        [Fact]
        public void UserFolders_GoToTheChosenDriveOrTheirDefault()
        {
            Raise(form.BtnRefreshDisk);
            Pump(() => form.ListBUsbDisks.Items.Count > 0);
            var drive = (string)form.ListBUsbDisks.Items[0];

            form.ListBUsbDisks.SelectedIndex = 0;
            form.CkDriveUDocDef.Checked = true;
            Raise(form.BtnApplDriveU);

            var key = Registry.CurrentUser.OpenSubKey("Software\\Microsoft\\Windows\\CurrentVersion\\Explorer\\User Shell Folders");
            Assert.Equal("%USERPROFILE%\\Documents", key.GetValue("Personal", null, RegistryValueOptions.DoNotExpandEnvironmentNames));
            Assert.Equal(drive + "Music", key.GetValue("My Music"));
            Assert.Equal(drive + "Downloads", key.GetValue("{374DE290-123F-4565-9164-39C4925E467B}"));
            Assert.False(form.CmbDriveUDoc.Enabled);
        }

        [Fact]
        public void Hosts_ShownDeduplicatedSavedImportedAndExported()
        {
            var hosts = run + "/C/Windows/System32/drivers/etc/hosts";
            File.WriteAllText(hosts, "127.0.0.1 a\n127.0.0.1 b\n127.0.0.1 a\n");

            Raise(form.TabHosts, "OnEnter");
            Assert.Contains("127.0.0.1 b", form.tCtrlMain6Hosts_RichHosts.Text);
            Raise(form.BtnRmvDoublHost);
            Raise(form.BtnSaveHost);

            Assert.Equal(new[] { "127.0.0.1 a", "127.0.0.1 b" }, File.ReadAllLines(hosts));

            File.WriteAllText(run + "/import.txt", "0.0.0.0 ads\n");
            form.mForm_ImportHost.FileName = run + "/import.txt";
            form.mForm_ExportHost.FileName = run + "/export.txt";
            Answer(DialogResult.OK, DialogResult.OK);
            Raise(form.BtnImportHost);
            Assert.Equal("0.0.0.0 ads\n", form.tCtrlMain6Hosts_RichHosts.Text);
            Raise(form.BtnExpHost);
            Assert.Equal("0.0.0.0 ads", File.ReadAllLines(run + "/export.txt")[0]);
        }

        [Fact]
        public void BlockKeyMouse_BlocksForTheChosenSeconds()
        {
            form.NumericBlockKeyMouse.Value = 2;

            Raise(form.BtnBlockKeyMousse);
            Assert.Equal("2", form.LbChrono.Text);
            Assert.Contains("BlockInput 1", Journal("BlockInput 1"));
            Raise(form.TimerKeyboard, "OnTick");
            Raise(form.TimerKeyboard, "OnTick");

            Assert.Equal("0", form.LbChrono.Text);
            Assert.False(form.TimerKeyboard.Enabled);
            Assert.Contains("BlockInput 0", Journal("BlockInput 0"));
        }

        [Fact]
        public void UpdateCheck_AtLoadShowsANewerVersion()
        {
            Directory.CreateDirectory(run + "/www/www.selrelia.example/updates/WITweaker");
            File.WriteAllText(run + "/www/www.selrelia.example/updates/WITweaker/vers.txt", "9.9.9.9");

            using (var started = new Form1())
            {
                var fromWorker = false;
                started.MBBtnUpdate.TextChanged += (s, e) => fromWorker |= started.MBBtnUpdate.InvokeRequired;
                started.XML_English = form.XML_English;
                started.Show();
                Pump(() => started.Timer1.Enabled);

                Assert.EndsWith(" disponible", started.MBBtnUpdate.Text);
                Assert.True(started.Timer1.Enabled);
                Assert.False(fromWorker);
            }
        }

        [Fact]
        public void BlinkingWorker_MakesTheTimerTickAndEndsWhenCancelled()
        {
            form.BackgroundWorkerBlinkingTimer.WorkerSupportsCancellation = true;
            form.BackgroundWorkerBlinkingTimer.RunWorkerAsync();
            // Timer1_Tick sets the interval to 1500 ms.
            Pump(() => form.Timer1.Interval == 1500);
            form.BackgroundWorkerBlinkingTimer.CancelAsync();
            Pump(() => !form.BackgroundWorkerBlinkingTimer.IsBusy);

            Assert.Equal(1500, form.Timer1.Interval);
            Assert.False(form.BackgroundWorkerBlinkingTimer.IsBusy);
        }

        [Fact]
        public void Hover_PutsTheControlsDescriptionInTheStatusBar()
        {
            typeof(Form1).GetMethod("ToolTip1_Popup", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
                .Invoke(form, new object[] { form.ToolTip1, new PopupEventArgs(form.BtnTemp, form.BtnTemp, false, System.Drawing.Size.Empty) });

            Assert.Equal(form.BtnTemp.Tag, form.ToolStripStatusLabel.Text);
        }
    }
}
