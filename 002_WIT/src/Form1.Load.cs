namespace WIT
{
    public partial class Form1
    {
        private void Form1_Load(object sender, EventArgs e)
        {
            int darkMode = 1;
            DwmSetWindowAttribute(Handle, (int)DWMWINDOWATTRIBUTE.DWMWA_USE_IMMERSIVE_DARK_MODE, ref darkMode, sizeof(int));
            BackgroundWorkerUpdateWIT.RunWorkerAsync();
            FolderSizeWupdate();
            try
            {
                ModelGraphicCard();
            }
            catch (Exception ex)
            {
                // No WMI, no card found: the vendor boxes stay disabled.
                ProjectData.SetProjectError(ex);
                ProjectData.ClearProjectError();
            }
            // The panel's Visible reads false until the form shows: the file decides both.
            bool dnsJumper = File.Exists(Portable_path + "\\bin\\DnsJumper\\DnsJumper.exe");
            PnDNS.Visible = dnsJumper;
            LnkDlDnsJumper.Visible = !dnsJumper;
        }

        private void Superfetch_Load(object sender, EventArgs e)
        {
            NumSuperfetch.Text = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\\System\\CurrentControlSet\\Control\\Session Manager\\Memory Management\\PrefetchParameters", "EnableSuperfetch", null));
        }

        private void MShowDelay_Load(object sender, EventArgs e)
        {
            string value = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Control Panel\\Desktop", "MenuShowDelay", null));
            TbMSDelay.Value = Conversions.ToInteger(value);
            LbTbMSDelay.Text = value;
        }

        private void Sugg_Load(object sender, EventArgs e)
        {
            string value = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\Search", "BingSearchEnabled", null));
            CkWebSearchSugg.Checked = Operators.CompareString(value, "1", false) == 0;
            value = Conversions.ToString(MyProject.Computer.Registry.GetValue("HKEY_CURRENT_USER\\Software\\Microsoft\\Windows\\CurrentVersion\\SearchSettings", "IsDynamicSearchBoxEnabled", null));
            CkHighlight.Checked = Operators.CompareString(value, "1", false) == 0;
        }
    }
}
