namespace WIT
{
    /// <summary>
    /// The settings: language, the password that protects the tweaker's opening, and about.
    /// </summary>
    public class FormSettings : Form
    {
        internal Label LbLangsSett = new Label { Name = "LbLangsSett", Text = "Langue :", Location = new Point(12, 15), AutoSize = true };
        internal ComboBox CmbLng = new ComboBox { Name = "CmbLng", Location = new Point(180, 12), Width = 160, Text = "Français" };
        internal Label LbProtection = new Label { Name = "LbProtection", Text = "Mot de passe de protection :", Location = new Point(12, 50), AutoSize = true };
        internal TextBox TxtProtection = new TextBox { Name = "TxtProtection", Location = new Point(180, 47), Width = 160, PasswordChar = '●' };
        internal Button BtnProtection = new Button { Name = "BtnProtection", Text = "Enregistrer", Location = new Point(350, 45), AutoSize = true };
        internal Label tCtrlSettings1About_lblLangageOS = new Label { Name = "tCtrlSettings1About_lblLangageOS", Location = new Point(12, 120), AutoSize = true };
        internal Label LbAbout = new Label { Name = "LbAbout", Text = "WITweaker " + Application.ProductVersion, Location = new Point(12, 95), AutoSize = true };

        public FormSettings()
        {
            CmbLng.Items.AddRange(new object[] { "Français", "English" });
            CmbLng.SelectedIndexChanged += CmbLng_SelectedIndexChanged;
            BtnProtection.Click += BtnProtection_Click;
            Controls.AddRange(new Control[] { LbLangsSett, CmbLng, LbProtection, TxtProtection, BtnProtection, LbAbout, tCtrlSettings1About_lblLangageOS });
            Text = "Paramètres";
            ClientSize = new Size(460, 150);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
        }

        private void CmbLng_SelectedIndexChanged(object sender, EventArgs e)
        {
            if (CmbLng.Text == "English") Language.english();
        }

        private void BtnProtection_Click(object sender, EventArgs e)
        {
            MyProject.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\\SOFTWARE\\DorrovexTweaker", "Protection", TxtProtection.Text);
            Close();
        }
    }
}
