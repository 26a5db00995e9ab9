/*
 * Handlers that apply the form's settings. They write logon, owner, package-root and user-folder
 * values to the registry, run cmd.exe and bcdedit.exe hidden, and edit the hosts file in a
 * RichTextBox that is saved only on request. They also time a keyboard and mouse block. Several
 * handlers wrap their work in StartWait and EndWaitSuccess. BkwDriveListU lists drives off the UI
 * thread and fills the drive boxes when it completes. The check box and combo box handlers keep
 * each user folder's target in a readValue field, and BtnApplDriveU_Click writes those fields
 * later.
 */
namespace WIT
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Shows the address and DNS servers of each connected network interface in LbDNS.
        /// </summary>
        public object GetIPAddress()
        {
            // Cleared first, so each call replaces the previous listing instead of adding to it.
            LbDNS.Text = "";
            foreach (var networkInterface in NetworkInterface.GetAllNetworkInterfaces())
            {
                // Interfaces that are not Up print nothing, not even their name.
                if (networkInterface.OperationalStatus != OperationalStatus.Up) continue;
                var properties = networkInterface.GetIPProperties();
                LbDNS.AppendText(networkInterface.Name + "\n");
                // Each unicast address, IPv4 or IPv6, gets its own line under the interface name.
                foreach (var address in properties.UnicastAddresses)
                    LbDNS.AppendText("IP : " + address.Address + "\n");
                foreach (var dns in properties.DnsAddresses)
                    LbDNS.AppendText("DNS : " + dns + "\n");
            }

            return null;
        }

        /// <summary>
        /// An update found by the check started at load turns MBBtnUpdate green; Timer1 then makes
        /// it blink. It is started here, on the thread whose messages make it tick.
        /// </summary>
        private void BackgroundWorkerUpdateWIT_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            if (MBBtnUpdate.ForeColor == Color.LightGreen) Timer1.Start();
        }

        private void BtnAlApply_Click(object sender, EventArgs e)
        {
            StartWait();
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon", "AutoAdminLogon", "1");
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon", "DefaultUserName", TxtBName.Text);
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon", "DefaultPassword", TxtBPWRD.Text);
            // Disabled once the three Winlogon values are written; nothing in this file enables it
            // again.
            BtnAlApply.Enabled = false;
            EndWaitSuccess();
        }

        private void BtnDelALog_Click(object sender, EventArgs e)
        {
            StartWait();
            // The user name stays (Windows keeps the last one there); the automatic logon and its
            // password go.
            var registryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon");
            // AutoAdminLogon is set to "0" rather than deleted.
            registryKey.SetValue("AutoAdminLogon", "0");
            // Passing false means no exception when DefaultPassword is already absent, so clearing
            // twice works.
            registryKey.DeleteValue("DefaultPassword", false);
            registryKey.Close();
            // The password box is emptied to match the deleted value.
            TxtBPWRD.Text = "";
            EndWaitSuccess();
        }

        private void BtnApl_EmAppW8_Click(object sender, EventArgs e)
        {
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Appx", "PackageRoot", TxtFolderAppW8.Text);
            EndWaitSuccess();
        }

        private void BtnNameEnreg_Click(object sender, EventArgs e)
        {
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOwner", TxtNameEnr.Text);
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOrganization", TxtOrg.Text);
            EndWaitSuccess();
        }

        private void BtnClearPref_Click(object sender, EventArgs e)
        {
            StartWait();
            // /S recurses, /Q skips prompts and /F includes read-only files, with output sent to
            // nul. Wait true with timeout -1 blocks until cmd exits, so EndWaitSuccess runs only
            // after del finishes.
            Interaction.Shell("cmd.exe /c del /S /Q /F %WINDIR%\\Prefetch\\*.*>nul", AppWinStyle.Hide, true, -1);
            EndWaitSuccess();
        }

        private void TbMSDelay_Scroll(object sender, EventArgs e)
        {
            // Copies the track bar's value into its label each time the thumb moves.
            LbTbMSDelay.Text = Conversions.ToString(TbMSDelay.Value);
        }

        // The boot menu style read by DefineBcdEditStatus is written back when the user picks the
        // other one.
        private void RD_ClassicB_Click(object sender, EventArgs e)
        {
            // The call blocks the UI thread until bcdedit exits.
            Interaction.Shell("bcdedit.exe /set {default} bootmenupolicy Legacy", AppWinStyle.Hide, true, -1);
        }

        private void RD_ModernB_Click(object sender, EventArgs e)
        {
            Interaction.Shell("bcdedit.exe /set {default} bootmenupolicy Standard", AppWinStyle.Hide, true, -1);
        }

        private void TabHosts_Enter(object sender, EventArgs e)
        {
            // Read once, so that switching tabs keeps the edits not yet saved.
            if (tCtrlMain6Hosts_RichHosts.TextLength == 0 && File.Exists(Conversions.ToString(Host_File)))
                tCtrlMain6Hosts_RichHosts.Text = File.ReadAllText(Conversions.ToString(Host_File));
        }

        private void BtnRmvDoublHost_Click(object sender, EventArgs e)
        {
            // Distinct keeps the first copy of each line in order and compares exactly. For
            // example, "a","b","a","" becomes "a","b","". Lines differing only in case or spacing
            // both remain.
            tCtrlMain6Hosts_RichHosts.Lines = tCtrlMain6Hosts_RichHosts.Lines.Distinct().ToArray();
        }

        private void BtnSaveHost_Click(object sender, EventArgs e)
        {
            StartWait();
            // Replaces the whole file with the editor's lines, each ended by a newline.
            File.WriteAllLines(Conversions.ToString(Host_File), tCtrlMain6Hosts_RichHosts.Lines);
            EndWaitSuccess();
        }

        private void BtnImportHost_Click(object sender, EventArgs e)
        {
            // Import only replaces the editor text; Host_File changes when BtnSaveHost is clicked.
            if (mForm_ImportHost.ShowDialog() == DialogResult.OK)
                tCtrlMain6Hosts_RichHosts.Text = File.ReadAllText(mForm_ImportHost.FileName);
        }

        private void BtnExpHost_Click(object sender, EventArgs e)
        {
            // Export writes the editor's current lines, unsaved edits included; Host_File is
            // untouched.
            if (mForm_ExportHost.ShowDialog() == DialogResult.OK)
                File.WriteAllLines(mForm_ExportHost.FileName, tCtrlMain6Hosts_RichHosts.Lines);
        }

        private void BtnBlockKeyMousse_Click(object sender, EventArgs e)
        {
            // LbChrono counts the seconds down; TimerKeyboard lifts the block when it reaches 0.
            LbChrono.Text = Conversions.ToString(NumericBlockKeyMouse.Value);
            // The block starts before the timer is armed. With a value of 3, the ticks show 2, 1
            // and 0, and the third tick, about three seconds later, calls BlockInput(0).
            BlockInput(1);
            TimerKeyboard.Interval = 1000;
            TimerKeyboard.Start();
        }

        private void TimerKeyboard_Tick(object sender, EventArgs e)
        {
            // The remaining count is kept only in the label text, which is parsed and rewritten on
            // each tick.
            LbChrono.Text = Conversions.ToString(Conversions.ToInteger(LbChrono.Text) - 1);
            // Any value at or below zero ends the countdown, so a starting value of 0 is lifted on
            // the first tick, at -1.
            if (Conversions.ToInteger(LbChrono.Text) > 0) return;
            TimerKeyboard.Stop();
            BlockInput(0);
        }

        private void BtnRefreshDisk_Click(object sender, EventArgs e)
        {
            // The IsBusy check drops a click made while a scan runs, because RunWorkerAsync throws
            // on a busy worker.
            if (!BkwDriveListU.IsBusy) BkwDriveListU.RunWorkerAsync();
        }

        private void BkwDriveListU_DoWork(object sender, DoWorkEventArgs e)
        {
            // Only ready fixed and removable drives are kept, so a drive that is not ready, such
            // as an empty card reader, is not listed.
            e.Result = DriveInfo.GetDrives()
                .Where(d => d.IsReady && (d.DriveType == DriveType.Fixed || d.DriveType == DriveType.Removable))
                .Select(d => d.Name).ToArray();
        }

        private void BkwDriveListU_RunWorkerCompleted(object sender, RunWorkerCompletedEventArgs e)
        {
            // All six collections get the same list, each cleared first so repeated refreshes
            // don't duplicate entries.
            foreach (var items in new IList[] { ListBUsbDisks.Items, CmbDriveUDoc.Items, CmbDriveUImg.Items, CmbDriveUMusic.Items, CmbDriveUDl.Items, CmbDriveUVid.Items })
            {
                items.Clear();
                foreach (var drive in (string[])e.Result) items.Add(drive);
            }
        }

        /// <summary>
        /// The chosen drive goes to every user folder: the default boxes are cleared and each list
        /// takes the drive.
        /// </summary>
        private void ListBUsbDisks_SelectedIndexChanged(object sender, EventArgs e)
        {
            // Unticking a box raises its CheckedChanged handler, which recomputes that folder.
            // Setting the combo box then recomputes it again with the new drive.
            foreach (var checkBox in new[] { CkDriveUDocDef, CkDriveUImgDef, CkDriveUMusicDef, CkDriveUDlDef, CkDriveUVidDef })
                checkBox.Checked = false;
            foreach (var comboBox in new[] { CmbDriveUDoc, CmbDriveUImg, CmbDriveUMusic, CmbDriveUDl, CmbDriveUVid })
                comboBox.SelectedItem = ListBUsbDisks.SelectedItem;
        }

        /// <summary>
        /// The folder a user folder goes to: its Windows default when the default box is ticked,
        /// otherwise the folder of that name at the root of the chosen drive (null while none is
        /// chosen).
        /// </summary>
        private string DriveUFolder(CheckBox ckDef, ComboBox cmbDrive, string folder)
        {
            // While the default box is ticked, the combo box is disabled.
            cmbDrive.Enabled = !ckDef.Checked;
            // Kept unexpanded; BtnApplDriveU_Click stores it as ExpandString, so %USERPROFILE% is
            // resolved when the value is read.
            if (ckDef.Checked) return "%USERPROFILE%\\" + folder;
            if (cmbDrive.SelectedIndex < 0) return null;
            // Drive names end in a backslash, so "E:\" plus "Documents" gives "E:\Documents".
            return Conversions.ToString(cmbDrive.SelectedItem) + folder;
        }

        private void CmbDriveUDoc_SelectedIndexChanged(object sender, EventArgs e)
        {
            readValueDoc = DriveUFolder(CkDriveUDocDef, CmbDriveUDoc, "Documents");
        }

        private void CkDriveUDocDef_CheckedChanged(object sender, EventArgs e)
        {
            // Toggling the default box reuses the combo handler, so both controls feed one
            // computation; the other four pairs below follow the same pattern.
            CmbDriveUDoc_SelectedIndexChanged(sender, e);
        }

        private void CmbDriveUImg_SelectedIndexChanged(object sender, EventArgs e)
        {
            readValueImg = DriveUFolder(CkDriveUImgDef, CmbDriveUImg, "Pictures");
        }

        private void CkDriveUImgDef_CheckedChanged(object sender, EventArgs e)
        {
            CmbDriveUImg_SelectedIndexChanged(sender, e);
        }

        private void CmbDriveUmusic_SelectedIndexChanged(object sender, EventArgs e)
        {
            readValueMusic = DriveUFolder(CkDriveUMusicDef, CmbDriveUMusic, "Music");
        }

        private void CkDriveUMusicDef_CheckedChanged(object sender, EventArgs e)
        {
            CmbDriveUmusic_SelectedIndexChanged(sender, e);
        }

        private void CmbDriveUDl_SelectedIndexChanged(object sender, EventArgs e)
        {
            readValueDL = DriveUFolder(CkDriveUDlDef, CmbDriveUDl, "Downloads");
        }

        private void CkDriveUDlDef_CheckedChanged(object sender, EventArgs e)
        {
            CmbDriveUDl_SelectedIndexChanged(sender, e);
        }

        private void CmbDriveUVid_SelectedIndexChanged(object sender, EventArgs e)
        {
            readValueVid = DriveUFolder(CkDriveUVidDef, CmbDriveUVid, "Videos");
        }

        private void CkDriveUVidDef_CheckedChanged(object sender, EventArgs e)
        {
            CmbDriveUVid_SelectedIndexChanged(sender, e);
        }

        /// <summary>
        /// Points each user folder that has a new place at it; no file is moved or merged.
        /// </summary>
        private void BtnApplDriveU_Click(object sender, EventArgs e)
        {
            StartWait();
            // Each row pairs a User Shell Folders value name with its target. The fourth row's
            // name is a GUID, paired with readValueDL.
            var folders = new[,]
            {
                { "Personal", readValueDoc },
                { "My Pictures", readValueImg },
                { "My Music", readValueMusic },
                { "{374DE290-123F-4565-9164-39C4925E467B}", readValueDL },
                { "My Video", readValueVid }
            };
            // Rows left null are skipped, so a folder with no drive chosen keeps its current
            // registry value.
            for (var i = 0; i < folders.GetLength(0); i++)
                if (folders[i, 1] != null)
                    Registry.SetValue("HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Explorer\\User Shell Folders",
                        folders[i, 0], folders[i, 1], RegistryValueKind.ExpandString);
            EndWaitSuccess();
        }
    }
}
