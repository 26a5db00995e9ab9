/*
 * Holds the helpers of the main window. The constructor sets the paths and fixed strings first,
 * then attaches a chain of Load handlers that copy registry values into the controls when the form
 * first loads. bcdedit output is read on a background thread and passed back to the UI thread
 * through Invoke to set the boot menu radio buttons. The wait helpers lock the UI and show the
 * busy panel; EndWaitSuccess undoes either start call.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.Linq;
using System.Management;
using System.Net;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using Microsoft.Win32;
using WIT.My;
using WIT.My.Resources;
using Application = System.Windows.Forms.Application;

namespace WIT
{
	public partial class Form1 : Form
	{
		/// <summary>
		/// Load handlers run in the order they are attached, so Form1_Load runs before the registry
		/// readers. They are attached before InitializeComponent, but Load only fires later, once
		/// the controls exist.
		/// </summary>
		public Form1()
		{

			Load += Form1_Load;
			Load += Smartscreen_Load;
			Load += Autologon_Load;
			Load += AutologonPass_Load;
			Load += EmplAppsW8_Load;
			Load += NameRegistered_Load;
			Load += NameRegistered2_Load;
			Load += Prefetch_Load;
			Load += Superfetch_Load;
			Load += MShowDelay_Load;
			Load += LSA_Load;
			Load += Sugg_Load;
			Load += FormInfoBulles_Load;
			InfoBulle = new ToolTip();
			Portable_path = Application.StartupPath;
			SystemDrive_path = Environment.GetEnvironmentVariable("SystemDrive");
			Prg86_path = Environment.GetEnvironmentVariable("Programfiles(x86)");
			localappdata_path = Environment.GetEnvironmentVariable("localappdata");
			UserName = SystemInformation.UserName;
			Temp_path = Path.GetTempPath();
			Temp_pathWinDir = "C:\\Windows\\Temp";
			DnsPathIni = Portable_path + "\\bin\\DnsJumper\\DnsJumper.ini";
			OSWin = "Win10";
			No_Arrow = "C:\\Windows\\System32\\Blank.ico";
			EFRAME8 = "ExplorerFrame.dll_bak.wit";
			// Only major and minor are kept, so version 10.0.19045 gives "10.0".
			osVersion = Conversions.ToString(Environment.OSVersion.Version.Major) + "." + Conversions.ToString(Environment.OSVersion.Version.Minor);
			osVersionOS = MyProject.Computer.Info.OSVersion;
			XML_English = Portable_path + "\\WITLangs\\wit_english.xml";
			Host_File = Environment.SystemDirectory + "\\drivers\\etc\\hosts";
			graphics_query = "SELECT * FROM Win32_VideoController";
			modelNameGraphics = "Other";
			InitializeComponent();
		}
		/// <summary>
		/// Gives the decimal text of the byte, so 255 becomes "255".
		/// </summary>
		public string ByteToString(byte Byte)
		{
			return Byte.ToString();
		}
		/// <summary>
		/// Quotes are stripped from the name so it stays one quoted argument; "notepad.exe" gives
		/// /im "notepad.exe" /f. A null name becomes an empty string. The call does not wait for
		/// taskkill to finish.
		/// </summary>
		public void KillHungProcess(string processName)
		{
			ProcessStartInfo psi = new ProcessStartInfo
			{
				Arguments = "/im \"" + (processName ?? string.Empty).Replace("\"", string.Empty) + "\" /f",
				FileName = "taskkill"
			};
			Process process = new Process
			{
				StartInfo = psi
			};
			process.Start();
		}
		/// <summary>
		/// Any failure, such as DNS, timeout or an HTTP error status, makes the result false. The
		/// ProjectData calls keep the Visual Basic Err state in step with the catch.
		/// </summary>
		public bool IsConnectionAvailable()
		{
			bool result;
			Uri url = new Uri("https://www.google.com");
			WebRequest request = WebRequest.Create(url);
			WebResponse response;
			try
			{
				response = request.GetResponse();
				response.Close();
				response = null;
				result = true;
			}
			catch (Exception ex)
			{
				ProjectData.SetProjectError(ex);
				result = false;
				ProjectData.ClearProjectError();
			}
			return result;
		}
		/// <summary>
		/// Walks every file under SoftwareDistribution and its subfolders and writes the total byte
		/// count into LbSizeWU; two files of 100 and 250 bytes show "350". The checked addition
		/// throws OverflowException rather than wrapping.
		/// </summary>
		public object FolderSizeWupdate()
		{
			long size = 0L;
			DirectoryInfo dir = new DirectoryInfo(SystemDrive_path + "\\Windows\\SoftwareDistribution");
			IEnumerable<FileInfo> fileList = dir.GetFiles("*", SearchOption.AllDirectories);
			using (IEnumerator<FileInfo> enumerator = fileList.GetEnumerator())
			{
				while (enumerator.MoveNext())
				{
					FileInfo file = enumerator.Current;
					size = checked(size + file.Length);
				}
			}
			LbSizeWU.Text = Conversions.ToString(size);
			return null;
		}
		/// <summary>
		/// OutputDataReceived is raised off the UI thread, so each non-empty line is marshalled
		/// through Invoke onto the first open form, which must be a Form1.
		/// </summary>
		private void GetBCD(object sendingProcess, DataReceivedEventArgs outLine)
		{
			Form1 form = (Form1)Application.OpenForms[0];
			if (!string.IsNullOrEmpty(outLine.Data))
			{
				form.Invoke(new SetBCDHandler(SetBCD), outLine.Data);
			}
		}
		/// <summary>
		/// Both checks run on every line. Whichever matching line arrives last decides which radio
		/// button stays checked.
		/// </summary>
		public void SetBCD(string s)
		{
			if (s.Contains("Legacy"))
			{
				RD_ClassicB.Checked = true;
			}
			if (s.Contains("Standard"))
			{
				RD_ModernB.Checked = true;
			}
		}
		/// <summary>
		/// Returns at once. The radio buttons are set later, as the output lines arrive through
		/// GetBCD.
		/// </summary>
		public object DefineBcdEditStatus()
		{
			Process process = new Process();
			process.StartInfo = new ProcessStartInfo("bcdedit.exe");
			process.StartInfo.RedirectStandardOutput = true;
			process.StartInfo.UseShellExecute = false;
			process.StartInfo.CreateNoWindow = true;
			process.Start();
			process.OutputDataReceived += GetBCD;
			process.BeginOutputReadLine();
			// Released once bcdedit has ended and its last line has been read.
			process.EnableRaisingEvents = true;
			process.Exited += (s, e) => { process.WaitForExit(); process.Dispose(); };
			return null;
		}
		public object DefaultDNS()
		{
			Process p = new Process();
			p.StartInfo = new ProcessStartInfo("cmd.exe");
			p.StartInfo.RedirectStandardInput = true;
			p.StartInfo.RedirectStandardOutput = false;
			p.StartInfo.UseShellExecute = false;
			p.StartInfo.CreateNoWindow = true;
			// The outer quotes after /C let cmd keep the inner quoted path intact when the folder
			// name has spaces.
			p.StartInfo.Arguments = "/C \"\"" + Portable_path + "\\bin\\DnsJumper\\DnsJumper.exe\" /D /F\"";
			p.Start();
			// Blocks the calling thread until cmd and the tool have finished.
			p.WaitForExit();
			return null;
		}
		/// <summary>
		/// Reads only the first video controller. If none is found, modelNameGraphics keeps its
		/// earlier value, "Other" after construction, and no checkbox is enabled. A null Name
		/// throws inside the try and shows the message box.
		/// </summary>
		public object ModelGraphicCard()
		{
			using (ManagementObjectSearcher searcher = new ManagementObjectSearcher(graphics_query))
			{
				using (ManagementObjectCollection.ManagementObjectEnumerator enumerator = searcher.Get().GetEnumerator())
				{
					if (enumerator.MoveNext())
					{
						ManagementObject videoController = (ManagementObject)enumerator.Current;
						try
						{
							modelNameGraphics = videoController.Properties["Name"].Value.ToString();
						}
						catch (Exception ex)
						{
							ProjectData.SetProjectError(ex);
							Interaction.MsgBox("WIT: No detect graphic card");
							ProjectData.ClearProjectError();
						}
					}
				}
			}
			// AMD and NVIDIA are exclusive, so a name containing both enables only CkAMD. Intel is
			// tested on its own, so "Intel UHD 620" enables CkINTEL alone.
			if (modelNameGraphics.IndexOf("AMD", 0, StringComparison.CurrentCultureIgnoreCase) > -1)
			{
				CkAMD.Enabled = true;
			}
			else
			{
				if (modelNameGraphics.IndexOf("NVIDIA", 0, StringComparison.CurrentCultureIgnoreCase) > -1)
				{
					CkNvidia.Enabled = true;
				}
			}
			if (modelNameGraphics.IndexOf("Intel", 0, StringComparison.CurrentCultureIgnoreCase) > -1)
			{
				CkINTEL.Enabled = true;
			}
			return null;
		}
		/// <summary>
		/// Disables the whole form, whereas StartWaitSave disables only FlatGroupBox1.
		/// EndWaitSuccess re-enables both, so it closes either one.
		/// </summary>
		public object StartWait()
		{
			ToolStripStatusLabel.Text = " ";
			GrpStatusBarWait.Visible = true;
			Enabled = false;
			return null;
		}
		public object StartWaitSave()
		{
			FlatGroupBox1.Enabled = false;
			ToolStripStatusLabel.Text = " ";
			GrpStatusBarWait.Visible = true;
			return null;
		}
		public object EndWaitSuccess()
		{
			Enabled = true;
			FlatGroupBox1.Enabled = true;
			ToolStripStatusLabel.Text = " ";
			GrpStatusBarWait.Visible = false;
			GrpStatusBar.Visible = true;
			return null;
		}
		private void Smartscreen_Load(object sender, EventArgs e)
		{
			// A missing key or value gives null here, which then flows into the trackbar and the
			// label.
			string value = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Policies\\Microsoft\\Windows\\System", "EnableSmartScreen", null));
			TBarSmart.Value = Conversions.ToInteger(value);
			LbSmart.Text = value;
		}
		private void Autologon_Load(object sender, EventArgs e)
		{
			TxtBName.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon", "DefaultUserName", null));
		}
		private void AutologonPass_Load(object sender, EventArgs e)
		{
			TxtBPWRD.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion\\Winlogon", "DefaultPassword", null));
		}
		private void EmplAppsW8_Load(object sender, EventArgs e)
		{
			TxtFolderAppW8.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows\\CurrentVersion\\Appx", "PackageRoot", null));
		}
		private void NameRegistered_Load(object sender, EventArgs e)
		{
			TxtNameEnr.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOwner", null));
		}
		private void NameRegistered2_Load(object sender, EventArgs e)
		{
			TxtOrg.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion", "RegisteredOrganization", null));
		}
		private void Prefetch_Load(object sender, EventArgs e)
		{
			// The same text goes into both the label and the numeric control.
			string result = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\System\\CurrentControlSet\\Control\\Session Manager\\Memory Management\\PrefetchParameters", "EnablePrefetcher", null));
			LbPrefetch.Text = result;
			NumPrefetch.Text = result;
		}
		private void LSA_Load(object sender, EventArgs e)
		{
			RegistryKey key = Registry.LocalMachine.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Lsa");
			string LSAValue = Conversions.ToString(key.GetValue("LmCompatibilityLevel"));
			key.Close();
			// Visual Basic string comparison treats null as equal to an empty string, so the
			// controls are filled only when the value is non-empty.
			if (Operators.CompareString(LSAValue, null, false) != 0)
			{
				string result = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\SYSTEM\\CurrentControlSet\\Control\\Lsa", "LmCompatibilityLevel", null));
				LbLSA.Text = result;
				NumLSA.Text = result;
			}
		}
	}
}
