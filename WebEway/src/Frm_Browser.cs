/*
 * Shows the bill page that the captcha form saved, filling the window, with a Print button that
 * opens the browser's print dialog.
 */
using System;
using System.Windows.Forms;

namespace WebEway
{
    public class Frm_Browser : Form
    {
        private readonly WebBrowser webBrowser = new WebBrowser { Dock = DockStyle.Fill };
        private readonly Button btnPrint = new Button { Text = "Print", Dock = DockStyle.Bottom };

        public Frm_Browser()
        {
            Text = "E-Way Bill";
            ClientSize = new System.Drawing.Size(800, 600);
            btnPrint.Click += (sender, e) => webBrowser.ShowPrintDialog();
            Controls.Add(webBrowser);
            Controls.Add(btnPrint);
            // The file is loaded when the form is built, so the bill must be written before this
            // constructor runs.
            webBrowser.Navigate(new Uri(WebEwayFile.CopyFiles.BillFile));
        }
    }
}
