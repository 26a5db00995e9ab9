using System.Globalization;
using System.Threading;

// The forms of one test run on one thread at a time, as in the program.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace WIT.Tests
{
    public class StartTests
    {
        /// <summary>
        /// Starts Form1 as Main does and runs every Load handler: the values Windows keeps are read
        /// into their controls and, on an English system, the English texts are put on the form.
        /// </summary>
        [Fact]
        public void Form1_Load_ReadsTheRegistryAndTurnsEnglish()
        {
            using (RegistryKey key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Microsoft\\Windows NT\\CurrentVersion"))
                key.SetValue("RegisteredOwner", "Owner");
            using (RegistryKey key = Registry.LocalMachine.CreateSubKey("SYSTEM\\CurrentControlSet\\Control\\Lsa"))
                key.SetValue("LmCompatibilityLevel", 5);
            using (RegistryKey key = Registry.LocalMachine.CreateSubKey("SOFTWARE\\Policies\\Microsoft\\Windows\\System"))
                key.SetValue("EnableSmartScreen", 2);
            using (RegistryKey key = Registry.CurrentUser.CreateSubKey("Control Panel\\Desktop"))
                key.SetValue("MenuShowDelay", "200");
            Thread.CurrentThread.CurrentUICulture = new CultureInfo("en-US");

            using (Form1 form = new Form1())
            {
                form.XML_English = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WITLangs", "wit_english.xml");
                form.Show();
                Application.DoEvents();

                Assert.Equal("Owner", form.TxtNameEnr.Text);
                Assert.Equal(5, form.NumLSA.Value);
                Assert.Equal(2, form.TBarSmart.Value);
                Assert.Equal(200, form.TbMSDelay.Value);
                Assert.Equal("EN", form.LbLngs.Text);
                Assert.Equal("> Save settings", form.BtnOk.Text);
                form.Close();
            }
        }
    }
}
