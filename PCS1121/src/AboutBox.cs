using System;
using System.Drawing;
using System.Reflection;
using System.Windows.Forms;

namespace PCS1121
{
    /// <summary>The About box: the program's name, version and copyright, and an OK button.</summary>
    public class AboutBox : Form
    {
        public AboutBox()
        {
            Assembly assembly = typeof(AboutBox).Assembly;
            var copyright = (AssemblyCopyrightAttribute)Attribute.GetCustomAttribute(assembly, typeof(AssemblyCopyrightAttribute));
            Text = "關於 PCS1121";
            FormBorderStyle = FormBorderStyle.FixedDialog;
            MaximizeBox = false;
            MinimizeBox = false;
            // CenterParent applies when the form is shown as a dialog with an owner.
            StartPosition = FormStartPosition.CenterParent;
            ClientSize = new Size(360, 150);
            var labelProductName = new Label { Name = "LabelProductName", Text = "PCS1121 商品驗證登錄申請書", Location = new Point(20, 20), AutoSize = true };
            var labelVersion = new Label { Name = "LabelVersion", Text = "版本 " + assembly.GetName().Version, Location = new Point(20, 50), AutoSize = true };
            var labelCopyright = new Label { Name = "LabelCopyright", Text = copyright == null ? "" : copyright.Copyright, Location = new Point(20, 80), AutoSize = true };
            var okButton = new Button { Name = "OKButton", Text = "確定", DialogResult = DialogResult.OK, Location = new Point(265, 110) };
            okButton.Click += (sender, e) => Close();
            // Pressing Enter triggers the OK button, which closes the dialog with DialogResult.OK.
            AcceptButton = okButton;
            Controls.AddRange(new Control[] { labelProductName, labelVersion, labelCopyright, okButton });
        }
    }
}
