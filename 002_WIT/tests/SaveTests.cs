namespace WIT.Tests
{
    [Collection("WIT")]
    public class SaveTests
    {
        /// <summary>
        /// Sets tweaks across the tabs and presses BtnOk, as the user does: each one leaves its
        /// registry value or its stand-in call, and the status bar tells the end.
        /// </summary>
        [Fact]
        public void BtnOk_SavesEachTweak()
        {
            string journal = Environment.GetEnvironmentVariable("WINHOST_JOURNAL");
            int mark = File.Exists(journal) ? File.ReadAllText(journal).Length : 0;
            const string blocked = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Shell Extensions\\Blocked";
            Registry.SetValue(blocked, "{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", "");
            using (Form1 form = new Form1())
            {
                form.Show();
                Application.DoEvents();
                foreach (CheckBox box in new[] { form.CkKMem, form.CkNTFS, form.CkExten, form.CkUAC, form.CkNumLock, form.CkCMShare, form.CkSysMain, form.CkBjrServ, form.CK_Telemetry })
                    box.Checked = true;
                form.RB_This_PC.Checked = true;
                form.CkWUdisable.Checked = true;
                form.TBarSmart.Value = 1;
                form.NumPrefetch.Value = 2;
                form.NumLSA.Value = 4;
                form.TbMSDelay.Value = 250;

                typeof(Control).GetMethod("OnClick", System.Reflection.BindingFlags.Instance | System.Reflection.BindingFlags.NonPublic)
                    .Invoke(form.BtnOk, new object[] { EventArgs.Empty });
                for (int i = 0; i < 500 && (form.BkwSaveWIT.IsBusy || !form.GrpStatusBar.Visible); i++)
                {
                    Application.DoEvents();
                    System.Threading.Thread.Sleep(20);
                }

                Assert.True(form.GrpStatusBar.Visible);
                const string memory = "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Memory Management";
                Assert.Equal(1, Registry.GetValue(memory, "DisablePagingExecutive", null));
                Assert.Equal(2, Registry.GetValue(memory + "\\PrefetchParameters", "EnablePrefetcher", null));
                Assert.Equal(1, Registry.GetValue("HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\FileSystem", "NtfsDisableLastAccessUpdate", null));
                Assert.Equal(4, Registry.GetValue("HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Lsa", "LmCompatibilityLevel", null));
                Assert.Equal(1, Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows\\System", "EnableSmartScreen", null));
                Assert.Equal(0, Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Policies\\System", "EnableLUA", null));
                Assert.Equal(1, Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows\\WindowsUpdate\\AU", "NoAutoUpdate", null));
                Assert.Equal("2", Registry.GetValue("HKEY_USERS\\.DEFAULT\\Control Panel\\Keyboard", "InitialKeyboardIndicators", null));
                Assert.Equal("250", Registry.GetValue("HKEY_CURRENT_USER\\Control Panel\\Desktop", "MenuShowDelay", null));
                const string advanced = "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Explorer\\Advanced";
                Assert.Equal(0, Registry.GetValue(advanced, "HideFileExt", null));
                Assert.Equal(1, Registry.GetValue(advanced, "LaunchTo", null));
                Assert.Null(Registry.GetValue(blocked, "{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", null));
                string calls = File.ReadAllText(journal).Substring(mark);
                Assert.Contains("sc config SysMain start= disabled", calls);
                Assert.Contains("sc config Bonjour Service start= disabled", calls);
                Assert.Contains("sc config wuauserv start= disabled", calls);
                Assert.Contains("schtasks /Change", calls);
                form.Close();
            }
        }
    }
}
