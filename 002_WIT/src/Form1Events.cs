/*
 * Handles the events of the main window: many buttons open a Windows settings page, console or
 * tool, and others run command-line utilities through cmd, net, DISM or WMI, mostly waiting for
 * them to end. Long actions are wrapped in StartWait and EndWaitSuccess and run on the UI thread,
 * so the window is blocked until they finish. Two background workers run beside the UI: one checks
 * for a newer version and highlights MBBtnUpdate, the other keeps Timer1 running so that button
 * blinks. Paths come from the shared Portable_path, SystemDrive_path and temp path fields, and the
 * DNS handlers rely on the executable that the download link extracts under bin.
 */
using Microsoft.Win32;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.VisualBasic.FileIO;
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Globalization;
using System.Net;
using System.Net.NetworkInformation;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using WIT.My;
using System.Drawing;
using System.IO;
using System.Management;
using System.Security;
using System.Threading;
using System.Resources;
using System.Security.Principal;

namespace WIT
{
    public partial class Form1 : Form
    {
        private void ToolTip1_Popup(object sender, PopupEventArgs e)
        {
            // Debug.WriteLine is compiled only into debug builds, so release builds skip this
            // trace of the hovered control's name.
            Debug.WriteLine(e.AssociatedControl.Name);
            // A control with no Tag of its own (a tab page) shows the hint the status label keeps
            // in its Tag; the text shows in the status bar and the tooltip popup itself is cancelled.
            ToolStripStatusLabel.Text = Conversions.ToString(e.AssociatedControl.Tag ?? ToolStripStatusLabel.Tag);
            e.Cancel = true;
        }

        /// <summary>
        /// The status group hides after a pause of just under a second. The sleep runs on the UI
        /// thread, so the window does not respond during it.
        /// </summary>
        private void GrpStatusBar_Click(object sender, EventArgs e)
        {
            if (GrpStatusBar.Visible)
            {
                Thread.Sleep(950);
                GrpStatusBar.Visible = false;
            }
        }

        private void BtnOpt_Click(object sender, EventArgs e)
        {
            MyProject.Forms.FormSettings.ShowDialog();
        }

        private void BtnUpdate_Click(object sender, EventArgs e)
        {
            MyProject.Forms.FormWitUpd.ShowDialog();
        }

        /// <summary>
        /// Ends every process named explorer, which closes the desktop shell and all its windows.
        /// Kill does not wait for the processes to exit.
        /// </summary>
        private void BtnRShell_Click(object sender, EventArgs e)
        {
            foreach (Process process in Process.GetProcessesByName("explorer"))
            {
                process.Kill();
            }
        }

        /// <summary>
        /// Opens the project web page through the shell, which uses the default browser.
        /// </summary>
        private void LinkDorrovexKitnet_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            Process.Start("https://www.selrelia.example/");
        }

        /// <summary>
        /// Double-clicking the tray icon shows the form again and also opens the same web page.
        /// </summary>
        private void NotifyIcon1_MouseDoubleClick(object sender, MouseEventArgs e)
        {
            Show();
            Process.Start("https://www.selrelia.example/");
        }

        private void Timer1_Tick(object sender, EventArgs e)
        {
            // Each tick turns white into yellow and any other colour into white. A light green set
            // by the update check therefore drops back into the white and yellow cycle on the next
            // tick.
            if (MBBtnUpdate.ForeColor == Color.White)
                MBBtnUpdate.ForeColor = Color.Yellow;
            else
            {
                MBBtnUpdate.ForeColor = Color.White;
            }

            if (MBBtnUpdate.ForeColor != Color.White & MBBtnUpdate.ForeColor != Color.Yellow)
                MBBtnUpdate.ForeColor = Color.White;
            // From the first tick on, the interval is 1500 ms, so the colour changes every 1.5
            // seconds whatever interval the timer started with.
            Timer1.Interval = 1500;
        }

        private void BackgroundWorkerUpdateWIT_DoWork(object sender, DoWorkEventArgs e)
        {
            HttpWebResponse httpWebResponse = null;
            StreamReader streamReader = null;
            try
            {
                // Fetches a small text file from the project site that holds only the latest
                // version number.
                var httpWebRequest = (HttpWebRequest)WebRequest.Create("https://www.selrelia.example/updates/WITweaker/vers.txt");
                httpWebResponse = (HttpWebResponse)httpWebRequest.GetResponse();
                streamReader = new StreamReader(httpWebResponse.GetResponseStream());
                // Compares the downloaded text with ProductVersion as versions, the line end of
                // the file left out.
                if (new Version(streamReader.ReadToEnd().Trim()) > new Version(ProductVersion))
                {
                    // This runs on the worker thread: the pause only delays the highlight, and
                    // MBBtnUpdate is changed on the UI thread.
                    Thread.Sleep(1750);
                    // The button text gets " disponible" appended and the button is moved and
                    // widened to fit the longer label. Invoke blocks the worker until the UI
                    // thread has applied these changes.
                    Invoke(new MethodInvoker(() =>
                    {
                        MBBtnUpdate.ForeColor = Color.LightGreen;
                        MBBtnUpdate.Text += " disponible";
                        MBBtnUpdate.Location = new Point(362, 4);
                        MBBtnUpdate.Size = new Size(176, 36);
                    }));
                }
                else
                {
                    Thread.Sleep(100);
                }
            }
            catch (Exception ex)
            {
                // Any failure is swallowed, for example no network, an HTTP error, or text that
                // does not parse as a Version. In that case the button stays unchanged.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            finally
            {
                // Both objects are null-checked because the request can fail before either is
                // assigned.
                httpWebResponse?.Close();
                streamReader?.Close();
            }
        }

        private void BackgroundWorkerBlinkingTimer_DoWork(object sender, DoWorkEventArgs e)
        {
            // The loop runs until stop becomes 1, which only happens once cancellation is
            // requested.
            var stop = 0;
            // Starts Timer1 on the UI thread, whose messages make it tick, about once a second
            // until cancellation is requested.
            while (stop == 0)
            {
                // Invoke waits for the UI thread. Calling Start while the timer already runs keeps
                // it enabled, so repeating the call once a second is harmless.
                Invoke(new MethodInvoker(Timer1.Start));
                // Cancellation is noticed only between sleeps, so a CancelAsync can take up to a
                // second to end the loop. Timer1 is not stopped here.
                if (BackgroundWorkerBlinkingTimer.CancellationPending)
                    stop = 1;
                else
                {
                    Thread.Sleep(1000);
                }
            }
        }

        private void CkPowerM_CheckedChanged(object sender, EventArgs e)
        {
            // The box may stay checked only while the shutdown command entry exists under the
            // Explorer CommandStore key in HKLM. If that key cannot be opened, the box is
            // unchecked again, and setting it to false a second time raises no further change.
            using (var registryKey = MyProject.Computer.Registry.LocalMachine.OpenSubKey(
                        @"SOFTWARE\Microsoft\Windows\CurrentVersion\Explorer\CommandStore\shell\shutdown\command"))
                if (registryKey != null) return;
            CkPowerM.Checked = false;
        }

        private void LbDef3_Click(object sender, EventArgs e)
        {
            // Resets the delay trackbar to its default of 400 and copies the value into its label.
            TbMSDelay.Value = 400;
            LbTbMSDelay.Text = Conversions.ToString(TbMSDelay.Value);
        }

        private void BtnExplOpt_Click(object sender, EventArgs e)
        {
            // Opens the Explorer folder options dialog through rundll32. Because Wait is true with
            // a timeout of -1, the handler blocks until rundll32 ends.
            Interaction.Shell("rundll32.exe shell32.dll,Options_RunDLL 0", AppWinStyle.NormalFocus, true, -1);
        }

        private void BtnCustom_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:personalization");
        }

        private void LnkDlDnsJumper_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // IsConnectionAvailable gates the download. Without a connection the user gets a
            // message and nothing on disk or on screen changes.
            if (IsConnectionAvailable())
            {
                // Downloads the archive into bin with a progress dialog, a 100 000 ms (100 second)
                // connection timeout, and overwrite set so an earlier copy is replaced.
                MyProject.Computer.Network.DownloadFile("https://www.selrelia.example/DL/TOOLS/DnsJumper.7z",
                    Portable_path + "\\bin\\DnsJumper.7z", "", "", true, 100000, true);
                LnkDlDnsJumper.Visible = false;
                // Extracts the archive into bin\DnsJumper with a console extractor run through
                // cmd, waiting without a time limit. The paths are quoted because Portable_path
                // may contain spaces.
                Interaction.Shell("cmd.exe /C 7z x \"" + Portable_path + "\\bin\\DnsJumper.7z\" -o\"" + Portable_path +
                                  "\\bin\\DnsJumper\"", AppWinStyle.MinimizedFocus, true, -1);
                Thread.Sleep(955);
                // The archive is deleted only if the executable came out of it, so a failed
                // extraction leaves the archive on disk.
                if (File.Exists(Portable_path + "\\bin\\DnsJumper\\DnsJumper.exe"))
                    File.Delete(Portable_path + "\\bin\\DnsJumper.7z");
                // Shows the DNS panel and refreshes the displayed addresses through GetIPAddress.
                PnDNS.Visible = true;
                GetIPAddress();
            }
            else
            {
                Interaction.MsgBox("Vérifiez votre connexion internet !");
            }
        }

        private void LbDNS_Click(object sender, EventArgs e)
        {
            // Once the tool has been extracted, the label refreshes the shown addresses. Before
            // that, it opens the network status settings page instead.
            if (File.Exists(Portable_path + "\\bin\\DnsJumper\\DnsJumper.exe"))
                GetIPAddress();
            else
            {
                Process.Start("ms-settings:network-status");
            }
        }

        private void BtnOkDNS_Click(object sender, EventArgs e)
        {
            // The label is hidden while the change runs and shown again at the end, after
            // GetIPAddress has refreshed the values.
            LbDNS.Visible = false;
            StartWait();
            // DefaultDNS, the same call the default button makes, runs before any new servers are
            // applied. The pause leaves time for that change before the tool starts.
            DefaultDNS();
            Thread.Sleep(1005);
            // UseShellExecute false with CreateNoWindow runs cmd hidden, and WaitForExit holds the
            // handler until the tool finishes. Standard input is redirected, but nothing is
            // written to it.
            var process = new Process();
            process.StartInfo = new ProcessStartInfo("cmd.exe");
            process.StartInfo.RedirectStandardInput = true;
            process.StartInfo.RedirectStandardOutput = false;
            process.StartInfo.UseShellExecute = false;
            process.StartInfo.CreateNoWindow = true;
            // Each radio button passes its own address list to the tool's /F switch. With
            // CkDNSipV6 checked, two IPv6 addresses follow the two IPv4 ones; for example, the
            // first choice becomes four addresses instead of two.
            if (RdBtnDNSCF.Checked)
            {
                // The extra quotes around the whole command are there because cmd /C strips one
                // outer pair. That keeps the quotes around the executable path, which may contain
                // spaces.
                if (CkDNSipV6.Checked)
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 1.1.1.1,1.0.0.1,2606:4700:4700::1111,2606:4700:4700::1001\"";
                else
                {
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 1.1.1.1,1.0.0.1\"";
                }

                process.Start();
                process.WaitForExit();
            }
            else if (RdBtnDNSFDN.Checked)
            {
                if (CkDNSipV6.Checked)
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 80.67.169.12,80.67.169.40,2001:910:800::12,2001:910:800::40\"";
                else
                {
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 80.67.169.12,80.67.169.40\"";
                }

                process.Start();
                process.WaitForExit();
            }
            else if (RdBtnDNSCFFamily.Checked)
            {
                if (CkDNSipV6.Checked)
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 1.1.1.3,1.0.0.3,2606:4700:4700::1113,2606:4700:4700::1003\"";
                else
                {
                    process.StartInfo.Arguments = "/C \"\"" + Portable_path +
                                                  "\\bin\\DnsJumper\\DnsJumper.exe\" /F 1.1.1.3,1.0.0.3\"";
                }

                process.Start();
                process.WaitForExit();
                // Reads the Protection value from the program's own HKLM key. CompareString treats
                // null and an empty string as equal to null, so the password suggestion appears
                // only while no protection value is set.
                var registryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\\DorrovexTweaker");
                var protection = Conversions.ToString(registryKey.GetValue("Protection"));
                if (Operators.CompareString(protection, null, false) == 0)
                {
                    if (Interaction.MsgBox(
                            "Vous avez sélectionneé la protection Sécurité et Famille, il est conseillé de définir un mot de passe pour l'ouverture de WITweaker. Définir maintenant ?",
                            MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
                        MyProject.Forms.FormSettings.ShowDialog();
                }
            }
            else
            {
                // The remaining choice applies nothing beyond the default reset and only points
                // the user to the tool itself.
                MessageBox.Show(
                    "Ouvrez DNS Jumper pour plus de paramètres. Sinon cliquez sur 'Par défaut' pour ré-initialiser.",
                    RdBtnDNSOther.Text, MessageBoxButtons.OK, MessageBoxIcon.Exclamation);
            }

            // Runs for every choice, refreshing the shown addresses before the wait display ends.
            GetIPAddress();
            EndWaitSuccess();
            LbDNS.Visible = true;
        }

        private void BtnDefDNS_Click(object sender, EventArgs e)
        {
            // Performs the same reset as the first step of BtnOkDNS_Click, then refreshes the
            // shown addresses after a short pause.
            StartWait();
            DefaultDNS();
            Thread.Sleep(940);
            GetIPAddress();
            EndWaitSuccess();
        }

        private void BtnOpenDNSJ_Click(object sender, EventArgs e)
        {
            Process.Start(Portable_path + "\\bin\\DnsJumper\\DnsJumper.exe");
        }

        private void BtnOpenWD_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:windowsdefender");
        }

        private void BtnOpenUAC_Click(object sender, EventArgs e)
        {
            Process.Start("UserAccountControlSettings.exe");
        }

        private void BtnRemoteControl_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:remotedesktop");
        }

        private void BtnFW_Click(object sender, EventArgs e)
        {
            // Prefers a firewall tool installed on the system drive and falls back to the Windows
            // Firewall console when it is absent.
            if (File.Exists(SystemDrive_path + "\\Softs'Dorrovex\\Fab\\Fab_x64.exe"))
                Process.Start(SystemDrive_path + "\\Softs'Dorrovex\\Fab\\Fab_x64.exe");
            else
            {
                Process.Start("wf.msc");
            }
        }

        private void BtnOpenFW_Click(object sender, EventArgs e)
        {
            Process.Start("wf.msc");
        }

        private void CkEdge_CheckedChanged(object sender, EventArgs e)
        {
        }

        private void BtnOpenWUpdate_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:windowsupdate");
        }

        private void BtnMsConfig_Click(object sender, EventArgs e)
        {
            Process.Start("msconfig.exe");
        }

        private void CkDisableWU_Click(object sender, EventArgs e)
        {
            // This checkbox and the one below only set the shared flushdns field to "flushdnsyes".
            // Nothing in these handlers resets it.
            flushdns = "flushdnsyes";
        }

        private void Ck_DisableTelemetryFW_Click(object sender, EventArgs e)
        {
            flushdns = "flushdnsyes";
        }

        private void BtnOpenServices_Click(object sender, EventArgs e)
        {
            Process.Start(SystemDrive_path + "\\Windows\\System32\\services.msc");
        }

        private void BtnOpenPrivacy_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:privacy");
        }

        private void BtnLogon_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:lockscreen");
        }

        private void BtnAUPswVisible_Click(object sender, EventArgs e)
        {
            // A null PasswordChar shows the text in clear. The two buttons swap visibility, so
            // only the one for the opposite action is shown.
            TxtBPWRD.PasswordChar = default;
            BtnAUPswVisible.Visible = false;
            BtnAUPswInvisible.Visible = true;
        }

        private void BtnAUPswInvisible_Click(object sender, EventArgs e)
        {
            TxtBPWRD.PasswordChar = '●';
            BtnAUPswVisible.Visible = true;
            BtnAUPswInvisible.Visible = false;
        }

        private void TxtBName_TextChanged(object sender, EventArgs e)
        {
            BtnAlApply.Enabled = true;
        }

        private void BtnCreatRP_Click(object sender, EventArgs e)
        {
            // Binds late to the WMI SystemRestore class through a winmgmts moniker.
            // CreateRestorePoint is called with the text of TxtRP as description and the numbers 0
            // and 100.
            var systemRestore = RuntimeHelpers.GetObjectValue(Interaction.GetObject(
                        @"winmgmts:\\.\root\default:Systemrestore"));
            if (systemRestore == null) return;
            const string memberName = "CreateRestorePoint";
            var arguments = new object[]
            {
                    TxtRP.Text,
                    0,
                    100
            };
            // copyBack marks only the first argument as ByRef, so LateGet may write it back and
            // the next line copies it into TxtRP.
            bool[] copyBack =
            {
                    true,
                    false,
                    false
            };
            var returnValue = NewLateBinding.LateGet(systemRestore, null, memberName, arguments, null, null, copyBack);
            if (copyBack[0]) TxtRP.Text = (string)Conversions.ChangeType(RuntimeHelpers.GetObjectValue(arguments[0]), typeof(string));
            // A return value of 0 means success for this WMI method; any other value shows the
            // error message.
            if (Operators.ConditionalCompareObjectEqual(returnValue, 0, false))
                Interaction.MsgBox("Point de restauration créé !", MsgBoxStyle.Information);
            else
            {
                Interaction.MsgBox("Erreur lors de la création du point de restauration !");
            }
        }

        private void BtnOpenRstrui_Click(object sender, EventArgs e)
        {
            Process.Start(SystemDrive_path + "\\Windows\\System32\\rstrui.exe");
        }

        private void BtnOpenUser_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:otherusers");
            Process.Start("ms-settings:otherusers");
        }

        private void TxtAddUs_KeyPress(object sender, KeyPressEventArgs e)
        {
            // Turns a typed space into the null character so spaces stay out of the typed account
            // name. Pasted text does not pass through KeyPress and is not filtered here.
            if (e.KeyChar == Convert.ToChar(32)) e.KeyChar = Convert.ToChar(0);
        }

        private void TextBox2_TextChanged(object sender, EventArgs e)
        {
            // CompareString treats null and an empty string as equal, so clearing the name
            // disables and hides the add button and empties both password boxes.
            BtnAddUs.Enabled = true;
            if (Operators.CompareString(TxtAddUs.Text, null, false) == 0)
            {
                BtnAddUs.Enabled = false;
                TxtAddUsPsw.Text = "";
                TxtAddUsPswC.Text = "";
            }

            BtnPwrdVisible.Visible = true;
            if (Operators.CompareString(TxtAddUs.Text, null, false) == 0)
            {
                BtnAddUs.Visible = false;
                TxtAddUsPsw.Text = null;
                TxtAddUsPswC.Text = null;
            }
        }

        private void TxtAddUsPsw_TextChanged(object sender, EventArgs e)
        {
            // Any edit of the password clears the confirmation and marks its label, hiding the add
            // button until the two match again. An empty password instead shows the button and
            // removes the mark, so an account without a password can still be added.
            BtnPwrdVisible.Visible = true;
            BtnAddUs.Visible = false;
            TxtAddUsPswC.Text = "";
            LbConfPsw.BackColor = Color.YellowGreen;
            if (Operators.CompareString(TxtAddUsPsw.Text, null, false) != 0) return;
            BtnAddUs.Visible = true;
            TxtAddUsPsw.Text = "";
            LbConfPsw.BackColor = default;
        }

        private void BtnPwrdVisible_Click(object sender, EventArgs e)
        {
            TxtAddUsPsw.PasswordChar = default;
            TxtAddUsPswC.PasswordChar = default;
            BtnPwrdVisible.Visible = false;
            BtnPwrdInvisible.Visible = true;
        }

        private void BtnPwrdInvisible_Click(object sender, EventArgs e)
        {
            TxtAddUsPsw.PasswordChar = '●';
            TxtAddUsPswC.PasswordChar = '●';
            BtnPwrdVisible.Visible = true;
            BtnPwrdInvisible.Visible = false;
        }

        private void TxtAddUsPswC_TextChanged(object sender, EventArgs e)
        {
            // A confirmation equal to the password clears the mark and shows the add button. The
            // last check still hides the button while the account name is empty.
            if (Operators.CompareString(TxtAddUsPswC.Text, TxtAddUsPsw.Text, false) == 0)
            {
                LbConfPsw.BackColor = default;
                BtnAddUs.Visible = true;
            }
            else
            {
                LbConfPsw.BackColor = Color.YellowGreen;
                BtnAddUs.Visible = false;
            }

            if (Operators.CompareString(TxtAddUs.Text, null, false) == 0) BtnAddUs.Visible = false;
        }

        private void BtnAddUs_Click(object sender, EventArgs e)
        {
            if (Operators.CompareString(TxtAddUs.Text, "", false) == 0)
                Interaction.MsgBox("Zone de texte vide, aucun compte n'est créé !", MsgBoxStyle.Exclamation);
            else
            {
                // Double quotes in the name and password are backslash-escaped before each one is
                // wrapped in quotes on the net command line.
                var userName = TxtAddUs.Text.Replace("\"", "\\\"");
                var password = TxtAddUsPsw.Text.Replace("\"", "\\\"");
                // The exit code of net tells whether the account was created.
                using (var net = Process.Start(new ProcessStartInfo("net", "user \"" + userName + "\" \"" + password + "\" /add")
                           { UseShellExecute = false, CreateNoWindow = true }))
                {
                    // net runs hidden and is awaited. On failure the handler reports the error and
                    // returns before any group change or reset of the form.
                    net.WaitForExit();
                    if (net.ExitCode != 0)
                    {
                        Interaction.MsgBox("Erreur : le compte " + TxtAddUs.Text + " n'est pas créé !", MsgBoxStyle.Exclamation);
                        return;
                    }
                }
                // The Administrators group is named in the language of Windows: its name comes
                // from its well-known SID.
                if (CkAdmin.Checked)
                    Interaction.Shell("net localgroup " + new SecurityIdentifier(WellKnownSidType.BuiltinAdministratorsSid, null)
                            .Translate(typeof(NTAccount)).Value.Split('\\')[1] + " \"" + userName + "\" /add",
                        AppWinStyle.Hide, true, -1);
                // After success, the name box is cleared and the add button is made visible and
                // enabled again, whatever the change handlers did when the text was cleared.
                Interaction.MsgBox("Utilisateur " + TxtAddUs.Text + " créé !", MsgBoxStyle.Information);
                TxtAddUs.Text = "";
                BtnAddUs.Visible = true;
                BtnAddUs.Enabled = true;
            }
        }
        
        private void BtnTemp_Click(object sender, EventArgs e)
        {
            StartWait();
            // Deletes all files under the user temp folder: recursively, forcing read-only files,
            // with output discarded. Files that are in use make del skip them, and the handler
            // waits for the command to end.
            Interaction.Shell("cmd.exe /c del /S /Q /F %TEMP%\\*.*>nul", AppWinStyle.Hide, true, -1);
            // del removes files but not folders, so subfolders without files of their own are
            // deleted one at a time. Delete is not recursive and throws for a folder that still
            // holds subfolders; such errors are swallowed.
            foreach (var folder in new DirectoryInfo(Temp_path).GetDirectories())
                if (folder.GetFiles().Length == 0)
                    try
                    {
                        folder.Delete();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }

            // Runs the same two passes for the Windows temp folder, using %WINDIR% for the delete
            // and Temp_pathWinDir for the folder sweep.
            Interaction.Shell("cmd.exe /c del /S /Q /F %WINDIR%\\Temp\\*.*>nul", AppWinStyle.Hide, true, -1);
            foreach (var folder in new DirectoryInfo(Temp_pathWinDir).GetDirectories())
                if (folder.GetFiles().Length == 0)
                    try
                    {
                        folder.Delete();
                    }
                    catch (Exception ex)
                    {
                        ProjectData.SetProjectError(ex);
                        ProjectData.ClearProjectError();
                    }

            EndWaitSuccess();
        }

        private void BtnCleanWU_Click(object sender, EventArgs e)
        {
            if (Interaction.MsgBox("Cette opération peut prendre jusqu'à 2h. Voulez-vous continuez ? ",
                    MsgBoxStyle.YesNo) != MsgBoxResult.Yes) return;
            // The form is minimized while CleanWUp runs on the UI thread and restored once it
            // returns, after which the success display runs.
            StartWait();
            WindowState = FormWindowState.Minimized;
            CleanWUp();
            WindowState = FormWindowState.Normal;
            EndWaitSuccess();
        }

        /// <summary>
        /// Writes a batch file into bin, runs it in a visible console with no time limit, then
        /// deletes it. The script runs two DISM component store cleanups, stops three update
        /// services, empties their download and store folders, and starts the services again. It
        /// returns null whether or not bin exists.
        /// </summary>
        public object CleanWUp()
        {
            if (Directory.Exists(Application.StartupPath + "\\bin\\"))
            {
                // The writer opens the file in append mode. Deleting the file after each run keeps
                // one run's lines from being added to the next.
                var streamWriter = new StreamWriter(Application.StartupPath + "\\bin\\tmpwit.cmd", true);
                streamWriter.WriteLine("@echo off");
                // cd /d %~dp0 makes the script work from its own folder, whatever the current
                // directory is.
                streamWriter.WriteLine("cd /d %~dp0");
                streamWriter.WriteLine("Dism.exe /online /Cleanup-Image /StartComponentCleanup");
                streamWriter.WriteLine("Dism.exe /online /Cleanup-Image /StartComponentCleanup /ResetBase");
                // The services are stopped before their folders are emptied and started only after
                // the deletes, in the same order they were stopped.
                streamWriter.WriteLine("Net stop wuauserv");
                streamWriter.WriteLine("Net stop bits");
                streamWriter.WriteLine("Net stop usosvc");
                streamWriter.WriteLine("del /S /Q %SystemRoot%\\SoftwareDistribution\\*");
                streamWriter.WriteLine("del /S /Q %SystemRoot%\\SoftwareDistribution\\DataStore\\Logs\\*");
                streamWriter.WriteLine("del /S /Q %ProgramData%\\USOPrivate\\UpdateStore\\*");
                streamWriter.WriteLine("Net start wuauserv");
                streamWriter.WriteLine("Net start bits");
                streamWriter.WriteLine("Net start usosvc");
                streamWriter.Close();
                Interaction.Shell(Application.StartupPath + "\\bin\\tmpwit.cmd", AppWinStyle.NormalFocus, true, -1);
                if (File.Exists(Application.StartupPath + "\\bin\\tmpwit.cmd"))
                    MyProject.Computer.FileSystem.DeleteFile(Application.StartupPath + "\\bin\\tmpwit.cmd");
            }
            else
            {
                Interaction.MsgBox("Error bin");
            }

            return null;
        }

        private void BKW_CleanWUp_DoWork(object sender, DoWorkEventArgs e)
        {
        }

        private void BtnSPrint_Click(object sender, EventArgs e)
        {
            StartWait();
            // Stops the print spooler, deletes the queued job files from its spool folder, then
            // starts it again. Each command is awaited; the short sleeps only space the steps
            // apart.
            Interaction.Shell("cmd.exe /c Net stop spooler", AppWinStyle.Hide, true, -1);
            Thread.Sleep(450);
            Interaction.Shell("cmd.exe /c DEL /F /S /Q %systemroot%\\System32\\spool\\PRINTERS\\*",
                AppWinStyle.NormalFocus, true, -1);
            Thread.Sleep(450);
            Interaction.Shell("cmd.exe /c Net start spooler", AppWinStyle.Hide, true, -1);
            EndWaitSuccess();
        }

        private void BtnGpupdate_Click(object sender, EventArgs e)
        {
            StartWait();
            // Forces a group policy refresh in a visible console and waits for it to finish.
            Interaction.Shell("cmd.exe /c gpupdate /force", AppWinStyle.NormalFocus, true, -1);
            EndWaitSuccess();
        }

        private void BtnClean_Click(object sender, EventArgs e)
        {
            Process.Start("cleanmgr.exe");
        }

        private void BtnFctUWP_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:optionalfeatures");
        }

        private void BtnConfid_Click(object sender, EventArgs e)
        {
            // Starts a privacy tool from the Setup\Scripts folder on the system drive when it
            // exists, otherwise the privacy settings page.
            if (File.Exists(SystemDrive_path + "\\Windows\\Setup\\Scripts\\LANNORELAssistDesktop.exe"))
                Process.Start(SystemDrive_path + "\\Windows\\Setup\\Scripts\\LANNORELAssistDesktop.exe");
            else
            {
                Process.Start("ms-settings:privacy");
            }
        }

        private void BtnBootApps_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:startupapps");
        }

        private void BtnProtecF_Click(object sender, EventArgs e)
        {
            StartWait();
            // Runs the system file checker in a visible console. The handler, and so the window,
            // waits until the scan ends.
            Interaction.Shell("cmd.exe /c sfc /scannow ", AppWinStyle.NormalFocus, true, -1);
            EndWaitSuccess();
        }

        private void BtnFct_Click(object sender, EventArgs e)
        {
            Process.Start(SystemDrive_path + "\\Windows\\System32\\optionalfeatures.exe");
        }

        private void BtnNetworkWin_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:network-status");
        }

        private void BtnNetworkClassic_Click(object sender, EventArgs e)
        {
            Process.Start("ncpa.cpl");
        }

        private void BtnLink_Click(object sender, EventArgs e)
        {
            Process.Start("ms-settings:system");
        }

        private void BtnTools_Click(object sender, EventArgs e)
        {
            // Opens the Administrative Tools folder through control.exe and waits for that call to
            // end.
            Interaction.Shell("cmd.exe /c %windir%\\system32\\control.exe /name Microsoft.AdministrativeTools",
                AppWinStyle.MinimizedFocus, true, -1);
        }

        private void BtnVerifSign_Click(object sender, EventArgs e)
        {
            StartWait();
            // Process.Start returns as soon as the signature verification tool has launched, so
            // the success display follows at once.
            Process.Start(SystemDrive_path + "\\Windows\\System32\\sigverif.exe");
            EndWaitSuccess();
        }

        private void BtnActiveAdmin_Click(object sender, EventArgs e)
        {
            var name = CultureInfo.CurrentUICulture.Name;
            // For the fr-FR, fr-BE and fr-CA UI cultures, only the French built-in administrator
            // name is enabled. Any other culture tries three other spellings, and the ones that do
            // not exist make net fail unseen, since its window is hidden and its exit code is not
            // read.
            if (Operators.CompareString(name, "fr-FR", false) != 0 && Operators.CompareString(name, "fr-BE", false) != 0 && Operators.CompareString(name, "fr-CA", false) != 0)
            {
                Interaction.Shell("net user administrator /active:yes", AppWinStyle.Hide, true, -1);
                Interaction.Shell("net user administrador /active:yes", AppWinStyle.Hide, true, -1);
                Interaction.Shell("net user amministratore /active:yes", AppWinStyle.Hide, true, -1);
            }
            else
            {
                Interaction.Shell("net user administrateur /active:yes", AppWinStyle.Hide, true, -1);
            }
            EndWaitSuccess();
        }

        private void BtnDisableAdmin_Click(object sender, EventArgs e)
        {
            var name = CultureInfo.CurrentUICulture.Name;
            // Uses the same culture test and account names as BtnActiveAdmin_Click, with
            // /active:no to disable the account.
            if (Operators.CompareString(name, "fr-FR", false) != 0 && Operators.CompareString(name, "fr-BE", false) != 0 && Operators.CompareString(name, "fr-CA", false) != 0)
            {
                Interaction.Shell("net user administrator /active:no", AppWinStyle.Hide, true, -1);
                Interaction.Shell("net user administrador /active:no", AppWinStyle.Hide, true, -1);
                Interaction.Shell("net user amministratore /active:no", AppWinStyle.Hide, true, -1);
            }
            else
            {
                Interaction.Shell("net user administrateur /active:no", AppWinStyle.Hide, true, -1);
            }
            EndWaitSuccess();
        }

        private void BtnAdwDL_Click(object sender, EventArgs e)
        {
            if (IsConnectionAvailable())
            {
                // Downloads the latest release into its folder under bin, overwriting any earlier
                // copy, then starts it. A failed download throws out of the handler before the
                // start.
                MyProject.Computer.Network.DownloadFile("https://adwcleaner.malwarebytes.com/adwcleaner?channel=release",
                    Portable_path + "\\bin\\adwcleaner\\adwcleaner.exe", "", "", true, 100000, true);
                Process.Start(Portable_path + "\\bin\\adwcleaner\\adwcleaner.exe");
            }
            else
            {
                Interaction.MsgBox("Vérifiez votre connexion internet !");
            }
        }

        private void BtnMRT_Click(object sender, EventArgs e)
        {
            Process.Start("mrt.exe");
        }

        private void FlatButton1_Click(object sender, EventArgs e)
        {
            var folder = "";
            if (FolderBrowserDialogDrvExp.ShowDialog() == DialogResult.OK)
            {
                // Exports go into a Backup_Drivers_WIT folder created inside the chosen folder.
                // The trailing backslash is trimmed when the path is quoted, because a backslash
                // just before the closing quote would escape it.
                folder = FolderBrowserDialogDrvExp.SelectedPath + "\\Backup_Drivers_WIT\\";
                MyProject.Computer.FileSystem.CreateDirectory(folder);
                StartWait();
                // OSWin chooses pnputil when it equals "Win11" and DISM otherwise. cmd /k keeps
                // the console open, so with an unlimited wait this call returns only once the user
                // closes that window.
                if (Operators.ConditionalCompareObjectEqual(OSWin, "Win11", false))
                    Interaction.Shell("cmd.exe /k pnputil /export-driver * \"" + folder.TrimEnd('\\') + "\"", AppWinStyle.NormalFocus, true, -1);
                else
                {
                    Interaction.Shell("cmd.exe /k dism /online /export-driver /destination:\"" + folder.TrimEnd('\\') + "\"",
                        AppWinStyle.NormalFocus, true, -1);
                }

                // The "\r" starts a new line in the message. Answering yes opens the backup folder
                // in Explorer.
                if (Interaction.MsgBox(
                        "Sauvegarde terminée : " + folder + "\rOuvrir le dossier contenant les pilotes sauvegardés ?",
                        MsgBoxStyle.YesNo) == MsgBoxResult.Yes)
                    Process.Start("explorer.exe", "\"" + folder.TrimEnd('\\') + "\"");

                EndWaitSuccess();
            }
        }

        private void BtnDevmgmt_Click(object sender, EventArgs e)
        {
            Process.Start("devmgmt.msc");
        }
    }
}
