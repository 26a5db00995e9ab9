namespace WIT
{
    public partial class Form1 : Form
    {
        private const string KeyMemory = "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Memory Management";
        private const string KeyAdvanced = "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Explorer\\Advanced";
        private const string KeyPolicies = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows";
        private const string KeySystem = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Policies\\System";
        private const string KeyBlocked = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Shell Extensions\\Blocked";
        private const string KeyHandlers = "HKEY_CLASSES_ROOT\\AllFilesystemObjects\\shellex\\ContextMenuHandlers\\";
        private const string KeyPowerMenu = "HKEY_CLASSES_ROOT\\DesktopBackground\\Shell\\PowerMenu";
        private const string KeyCommandStore = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Explorer\\CommandStore\\shell\\";
        private const string KeyWUAU = "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows\\WindowsUpdate\\AU";

        private void BtnSave_Click(object sender, EventArgs e)
        {
            StartWaitSave();
            BkwSaveWIT.RunWorkerAsync();
        }

        /// <summary>
        /// The tweaks, read from the controls on the UI thread: { apply, key, value name, value }
        /// for a registry value (a null value deletes it), { apply, command } for a command line.
        /// A box applies its tweak when ticked; what the Load handlers read back (the bars, the
        /// numeric boxes, the search boxes) is written whatever it holds.
        /// </summary>
        private List<object[]> SaveTweaks()
        {
            var rows = new List<object[]>
            {
                new object[] { true, KeyPolicies + "\\System", "EnableSmartScreen", TBarSmart.Value },
                new object[] { true, KeyMemory + "\\PrefetchParameters", "EnablePrefetcher", Conversions.ToInteger(NumPrefetch.Value) },
                new object[] { true, KeyMemory + "\\PrefetchParameters", "EnableSuperfetch", Conversions.ToInteger(NumSuperfetch.Value) },
                new object[] { true, "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Lsa", "LmCompatibilityLevel", Conversions.ToInteger(NumLSA.Value) },
                new object[] { true, "HKEY_CURRENT_USER\\Control Panel\\Desktop", "MenuShowDelay", Conversions.ToString(TbMSDelay.Value) },
                new object[] { CkKMem.Checked, KeyMemory, "DisablePagingExecutive", 1 },
                new object[] { CkSwap.Checked, KeyMemory, "ClearPageFileAtShutdown", 1 },
                new object[] { CkNTFS.Checked, "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\FileSystem", "NtfsDisableLastAccessUpdate", 1 },
                new object[] { CkQos.Checked, KeyPolicies + "\\Psched", "NonBestEffortLimit", 0 },
                new object[] { CkBSOD.Checked, "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\CrashControl", "DisplayParameters", 1 },
                new object[] { CkSpeedBoot.Checked, "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Power", "HiberbootEnabled", 1 },
                new object[] { CkWebcam.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\OEM\\Device\\Capture", "NoPhysicalCameraLED", 1 },
                new object[] { CkNumLock.Checked, "HKEY_USERS\\.DEFAULT\\Control Panel\\Keyboard", "InitialKeyboardIndicators", "2" },
                new object[] { true, "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\SearchSettings", "IsDynamicSearchBoxEnabled", CkHighlight.Checked ? 1 : 0 },
                new object[] { true, "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Search", "BingSearchEnabled", CkWebSearchSugg.Checked ? 1 : 0 },
                new object[] { CkPrevWin.Checked, "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Policies\\Explorer", "TaskbarNoThumbnail", 1 },
                new object[] { CkUAC.Checked, KeySystem, "EnableLUA", 0 },
                new object[] { CkUACmApp.Checked, KeySystem, "FilterAdministratorToken", 1 },
                new object[] { CkDetailLog.Checked, KeySystem, "VerboseStatus", 1 },
                new object[] { CkLcSEnterUser.Checked, KeySystem, "dontdisplaylastusername", 1 },
                new object[] { CkSendTo.Checked, KeyHandlers + "SendTo", "", "{7BA4C740-9E81-11CF-99D3-00AA004AE837}" },
                new object[] { CkCopy.Checked, KeyHandlers + "{C2FBB630-2971-11D1-A18C-00C04FD75D13}", "", "" },
                new object[] { CkMove.Checked, KeyHandlers + "{C2FBB631-2971-11D1-A18C-00C04FD75D13}", "", "" },
                new object[] { CkCMShare.Checked, KeyBlocked, "{e2bf9676-5f8f-435c-97eb-11607a5bedf7}", null },
                new object[] { CkCMCompat.Checked, KeyBlocked, "{1d27f844-3a1f-4410-85ac-14651078412d}", null },
                new object[] { CkCMRestore.Checked, KeyBlocked, "{596AB062-B4D2-4215-9F74-E9109B0A8153}", null },
                new object[] { CkCMWinTerminal.Checked, KeyBlocked, "{9F156763-7844-4DC4-B2B1-901F640F5155}", null },
                new object[] { CkOldContextMenu.Checked, "HKEY_CURRENT_USER\\Software\\Classes\\CLSID\\{86ca1aa0-34aa-4e8b-a509-50c905bae2a2}\\InprocServer32", "", "" },
                // CkPowerM stays ticked only where the shutdown command is in the CommandStore.
                new object[] { CkPowerM.Checked, KeyPowerMenu, "MUIVerb", "Arrêter" },
                new object[] { CkPowerM.Checked, KeyPowerMenu, "Position", "Bottom" },
                new object[] { CkPowerM.Checked, KeyPowerMenu, "SubCommands", CkPowerMUEFI.Checked ? "restart;restartuefi;shutdown" : "restart;shutdown" },
                new object[] { CkPowerM.Checked, KeyCommandStore + "restart", "MUIVerb", "Redémarrer" },
                new object[] { CkPowerM.Checked, KeyCommandStore + "restart\\command", "", "shutdown.exe -r -t 00 -f" },
                new object[] { CkPowerM.Checked && CkPowerMUEFI.Checked, KeyCommandStore + "restartuefi", "MUIVerb", "Redémarrer sur UEFI" },
                new object[] { CkPowerM.Checked && CkPowerMUEFI.Checked, KeyCommandStore + "restartuefi\\command", "", "shutdown.exe /r /fw /t 0" },
                new object[] { CkAMD.Checked, "HKEY_CLASSES_ROOT\\Directory\\Background\\shellex\\ContextMenuHandlers\\ACE", "", "{5E2121EE-0300-11D4-8D3B-444553540000}" },
                new object[] { CkINTEL.Checked, "HKEY_CLASSES_ROOT\\Directory\\Background\\shellex\\ContextMenuHandlers\\igfxcui", "", "{3AB1675A-CCFF-11D2-8B20-00A0C93CB1F4}" },
                new object[] { CkNvidia.Checked, "HKEY_CURRENT_USER\\Software\\NVIDIA Corporation\\Global\\NvCplApi\\Policies", "ContextUIPolicy", 2 },
                new object[] { Ckfilesyst.Checked, KeyAdvanced, "ShowSuperHidden", 1 },
                new object[] { CkFDCach.Checked, KeyAdvanced, "Hidden", 1 },
                new object[] { CkExten.Checked, KeyAdvanced, "HideFileExt", 0 },
                new object[] { CkBtnClign.Checked, "HKEY_CURRENT_USER\\Control Panel\\Desktop", "ForegroundFlashCount", 1 },
                new object[] { CkArrow.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Explorer\\Shell Icons", "29", null },
                new object[] { CkTooltip.Checked, KeyAdvanced, "EnableBalloonTips", 1 },
                new object[] { CkMinPict.Checked, KeyAdvanced, "IconsOnly", 0 },
                new object[] { CkStartTracks.Checked, KeyAdvanced, "Start_TrackProgs", 1 },
                new object[] { CkGallery.Checked, "HKEY_CURRENT_USER\\Software\\Classes\\CLSID\\{e88865ea-0e1c-4e20-9aa6-edcd0212c87c}", "System.IsPinnedToNameSpaceTree", 1 },
                new object[] { RB_RapidAccess.Checked, KeyAdvanced, "LaunchTo", 2 },
                new object[] { RB_This_PC.Checked, KeyAdvanced, "LaunchTo", 1 },
                new object[] { ChkB_old_volume_w10.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\MTCUVC", "EnableMtcUvc", 0 },
                new object[] { CkDisableUpdateMStore.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\WindowsStore", "AutoDownload", 2 },
                new object[] { CkDisableWUDrivers.Checked, KeyPolicies + "\\WindowsUpdate", "ExcludeWUDriversInQualityUpdate", 1 },
                new object[] { CkWCFeatures.Checked, KeyPolicies + "\\CloudContent", "DisableWindowsConsumerFeatures", 1 },
                new object[] { Ck_Widgets.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Dsh", "AllowNewsAndInterests", 1 },
                new object[] { Ck_OneDrive.Checked, KeyPolicies + "\\OneDrive", "DisableFileSyncNGSC", 0 },
                new object[] { Ck_Cortana.Checked, KeyPolicies + "\\Windows Search", "AllowCortana", 1 },
                new object[] { Ck_DisableTelemetry.Checked, KeyPolicies + "\\DataCollection", "AllowTelemetry", 0 },
                new object[] { CkWD.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows Defender", "DisableAntiSpyware", 1 },
                new object[] { Ckb_STgroup_WDefender.Checked, "HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows Defender Security Center\\Systray", "HideSystray", 1 },
                new object[] { CkBRDesktop.Checked, "HKEY_CURRENT_USER\\Control Panel\\Desktop", "PaintDesktopVersion", 1 },
                new object[] { CkSC.Checked, "HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Explorer", "link", new byte[] { 0, 0, 0, 0 } },
                new object[] { CkStartServ.Checked, "HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control", "WaitToKillServiceTimeout", "2000" },
                new object[] { RD_User_Lockscreen.Checked, KeyPolicies + "\\Personalization", "LockScreenImage", null },
                new object[] { CkDLockscreen.Checked, KeyPolicies + "\\Personalization", "NoLockScreen", 1 },
                new object[] { CkDBLogonLoginImage.Checked, KeyPolicies + "\\System", "DisableLogonBackgroundImage", 1 },
                new object[] { Ck_DisableTelemetryFW.Checked, "netsh advfirewall firewall add rule name=WIT_Telemetry dir=out action=block service=DiagTrack" },
                new object[] { CK_Telemetry.Checked, "cmd.exe /c schtasks /Change /TN \"\\Microsoft\\Windows\\Application Experience\\Microsoft Compatibility Appraiser\" /Disable" },
                new object[] { CK_Telemetry.Checked, "cmd.exe /c schtasks /Change /TN \"\\Microsoft\\Windows\\Customer Experience Improvement Program\\Consolidator\" /Disable" },
                new object[] { CkEdge.Checked, "sc config edgeupdate start= auto" },
                new object[] { CkEdgeNotDefault.Checked, "winget install -e --id rcmaehl.MSEdgeRedirect" },
                new object[] { RD_PswNeverExp.Checked, "net accounts /maxpwage:unlimited" },
                new object[] { RD_PswYesExp.Checked, "net accounts /maxpwage:42" },
            };
            // A ticked service box stops its service and keeps it from starting again.
            var services = new object[,]
            {
                { CkSysMain, "SysMain" }, { CkDiagTrack, "DiagTrack" }, { CkWupdateServ, "wuauserv" },
                { CkDnsServ, "Dnscache" }, { CkShareWMP, "WMPNetworkSvc" }, { CkBjrServ, "\"Bonjour Service\"" },
                { CkWSearch, "WSearch" }, { CkDefrag, "defragsvc" }, { CkCdpUserSV, "CDPUserSvc" },
            };
            for (int i = 0; i < services.GetLength(0); i++)
            {
                bool ticked = ((CheckBox)services[i, 0]).Checked;
                rows.Add(new object[] { ticked, "sc stop " + services[i, 1] });
                rows.Add(new object[] { ticked, "sc config " + services[i, 1] + " start= disabled" });
            }
            return rows;
        }

        /// <summary>
        /// Runs one step of a save; a step that fails (no right, a missing program) is passed over
        /// so that the others still run.
        /// </summary>
        private static void SaveStep(Action step)
        {
            try
            {
                step();
            }
            catch (Exception ex)
            {
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
        }

        /// <summary>
        /// Runs an action on the UI thread, which owns the controls.
        /// </summary>
        private void OnUiThread(Action action)
        {
            if (InvokeRequired)
                Invoke(action);
            else
            {
                action();
            }
        }

        private static void SaveRegistry(string key, string name, object value)
        {
            if (value != null)
                MyProject.Computer.Registry.SetValue(key, name, value);
            else
            {
                // Only HKEY_LOCAL_MACHINE values are deleted by a save.
                using (RegistryKey registryKey = Registry.LocalMachine.OpenSubKey(key.Substring(key.IndexOf('\\') + 1), true))
                    registryKey?.DeleteValue(name, false);
            }
        }

        private void BkwSaveWIT_DoWork(object sender, DoWorkEventArgs e)
        {
            List<object[]> rows = null;
            bool restoreRibbon = File.Exists(SystemDrive_path + "\\Windows\\System32\\" + EFRAME8);
            OnUiThread(() => rows = SaveTweaks());
            foreach (object[] row in rows)
            {
                if (!(bool)row[0]) continue;
                if (row.Length == 4)
                    SaveStep(() => SaveRegistry((string)row[1], (string)row[2], row[3]));
                else
                {
                    SaveStep(() => Interaction.Shell((string)row[1], AppWinStyle.Hide, true, -1));
                }
            }

            // Windows Update's mode and the ribbon have workers of their own; the save waits for
            // them, so that the status bar tells the end of everything.
            SaveStep(() => BKW_EnableWU.RunWorkerAsync());
            if (restoreRibbon)
                SaveStep(() => BKW_RestoreRibbon.RunWorkerAsync());
            while (BKW_EnableWU.IsBusy || BKW_RestoreRibbon.IsBusy)
                Thread.Sleep(100);
            // Set when a box asks for it (CkDisableWU_Click, Ck_DisableTelemetryFW_Click).
            if (Operators.CompareString(flushdns, "flushdnsyes", false) == 0)
            {
                SaveStep(() => Interaction.Shell("cmd.exe /c ipconfig /flushdns", AppWinStyle.Hide, true, -1));
                flushdns = null;
            }
            OnUiThread(() => EndWaitSuccess());
        }

        private void BKW_EnableWU_DoWork(object sender, DoWorkEventArgs e)
        {
            bool byDefault = false, manual = false, disabled = false;
            OnUiThread(() =>
            {
                byDefault = CkWUDef.Checked;
                manual = CkWUman.Checked;
                disabled = CkWUdisable.Checked;
            });
            if (byDefault)
            {
                // The update policies go; the driver exclusion (CkDisableWUDrivers) is kept.
                SaveStep(() => SaveRegistry(KeyWUAU, "NoAutoUpdate", null));
                SaveStep(() => SaveRegistry(KeyWUAU, "AUOptions", null));
                SaveStep(() => Interaction.Shell("sc config wuauserv start= demand", AppWinStyle.Hide, true, -1));
                SaveStep(() => Interaction.Shell("sc start wuauserv", AppWinStyle.Hide, true, -1));
            }
            else if (manual)
            {
                // 2: notify before download and install.
                SaveStep(() => MyProject.Computer.Registry.SetValue(KeyWUAU, "NoAutoUpdate", 0));
                SaveStep(() => MyProject.Computer.Registry.SetValue(KeyWUAU, "AUOptions", 2));
                SaveStep(() => Interaction.Shell("sc config wuauserv start= demand", AppWinStyle.Hide, true, -1));
            }
            else if (disabled)
            {
                SaveStep(() => MyProject.Computer.Registry.SetValue(KeyWUAU, "NoAutoUpdate", 1));
                SaveStep(() => Interaction.Shell("sc stop wuauserv", AppWinStyle.Hide, true, -1));
                SaveStep(() => Interaction.Shell("sc config wuauserv start= disabled", AppWinStyle.Hide, true, -1));
            }
        }

        /// <summary>
        /// Puts back the ExplorerFrame.dll kept as EFRAME8 when the ribbon was taken out.
        /// </summary>
        private void BKW_RestoreRibbon_DoWork(object sender, DoWorkEventArgs e)
        {
            string dll = SystemDrive_path + "\\Windows\\System32\\ExplorerFrame.dll";
            if (!File.Exists(SystemDrive_path + "\\Windows\\System32\\" + EFRAME8)) return;
            SaveStep(() => Interaction.Shell("cmd.exe /c takeown /f " + dll, AppWinStyle.Hide, true, -1));
            SaveStep(() => Interaction.Shell("cmd.exe /c icacls " + dll + " /grant *S-1-5-32-544:F", AppWinStyle.Hide, true, -1));
            SaveStep(() =>
            {
                File.Copy(SystemDrive_path + "\\Windows\\System32\\" + EFRAME8, dll, true);
                File.Delete(SystemDrive_path + "\\Windows\\System32\\" + EFRAME8);
            });
        }
    }
}
