using System.Xml;

namespace WIT
{
    /// <summary>
    /// Puts the texts of a language file on the forms: an element named after a control gives its
    /// Text, one named control.Tag its Tag. A control the file does not name keeps its text.
    /// </summary>
    internal static class Language
    {
        public static void english()
        {
            Form1 form = Application.OpenForms.OfType<Form1>().Last();
            XmlDocument doc = new XmlDocument { XmlResolver = null };
            doc.Load(form.XML_English);
            Form[] forms = { form, MyProject.Forms.FormSettings, MyProject.Forms.FormWitUpd };
            foreach (XmlNode node in doc.DocumentElement.ChildNodes)
            {
                if (!(node is XmlElement element)) continue;
                string[] name = element.Name.Split('.');
                foreach (Form f in forms)
                {
                    foreach (Control control in f.Controls.Find(name[0], true))
                    {
                        if (name.Length > 1)
                            control.Tag = element.InnerText;
                        else
                            control.Text = element.InnerText;
                    }
                }
            }
        }
    }
}
