using System.Diagnostics;

namespace WIT
{
    /// <summary>
    /// The update form: the version in use and the link to the download site.
    /// </summary>
    public class FormWitUpd : Form
    {
        internal Label LbVersionTitle = new Label { Name = "LbVersionTitle", Text = "Version installée :", Location = new Point(12, 15), AutoSize = true };
        internal Label LbVersion = new Label { Name = "LbVersion", Text = Application.ProductVersion, Location = new Point(200, 15), AutoSize = true };
        internal LinkLabel LnkDownload = new LinkLabel { Name = "LnkDownload", Text = "Télécharger la dernière version", Location = new Point(12, 45), AutoSize = true };

        public FormWitUpd()
        {
            LnkDownload.LinkClicked += LnkDownload_LinkClicked;
            Controls.AddRange(new Control[] { LbVersionTitle, LbVersion, LnkDownload });
            Text = "Mise à jour de WITweaker";
            ClientSize = new Size(360, 80);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterParent;
        }

        private void LnkDownload_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            Process.Start("https://www.selrelia.example/");
        }
    }
}
