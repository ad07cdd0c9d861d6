/*
 * Gets the portal page named by the EWayBillUrl setting, shows its captcha and message, and posts
 * the bill fields with the typed answer back to the same URL. SendOption must be called before the
 * form is shown, because it stores the bill fields and loads the first captcha and token. A reply
 * that still holds the captcha image counts as refused and is shown again. Any other reply is
 * saved as the bill file and closes the form with OK.
 */
using System;
using System.Collections.Specialized;
using System.Configuration;
using System.Drawing;
using System.IO;
using System.Net;
using System.Text;
using System.Windows.Forms;
using HtmlAgilityPack;

namespace WebEway
{
    public partial class Frm_Captcha : Form
    {
        private readonly string _Url = ConfigurationManager.AppSettings["EWayBillUrl"];
        /// <summary>
        /// The bill fields come from SendOption. The token comes from the latest page, and every
        /// post sends all of these back.
        /// </summary>
        private string _EwayBillNo, _GenBy, _EWBDate, _DocNum, _Token;

        public Frm_Captcha()
        {
            InitializeComponent();
        }

        public void SendOption(string EwayBillNo, string GenBy, string EWBDate, string DocNum)
        {
            _EwayBillNo = EwayBillNo;
            _GenBy = GenBy;
            _EWBDate = EWBDate;
            _DocNum = DocNum;
            using (WebClient client = new WebClient())
            {
                ShowPrintForm(client.DownloadString(_Url));
            }
        }

        // Shows the print form's message and captcha; false when the page is not the print form.
        private bool ShowPrintForm(string Html)
        {
            HtmlAgilityPack.HtmlDocument doc = new HtmlAgilityPack.HtmlDocument();
            doc.LoadHtml(Html);
            // The captcha image is the only test for whether a reply is the print form.
            HtmlNode img = doc.DocumentNode.SelectSingleNode("//img[@id='imgCaptcha']");
            if (img == null)
                return false;
            // The token is replaced on each page shown, so each post carries the token of the
            // captcha it answers.
            _Token = doc.DocumentNode.SelectSingleNode("//input[@name='token']").GetAttributeValue("value", "");
            lblError.Text = HtmlEntity.DeEntitize(doc.DocumentNode.SelectSingleNode("//span[@id='lblError']").InnerText);
            using (WebClient client = new WebClient())
            {
                // The src may be relative, so it is resolved against the portal URL before the
                // download.
                picCaptcha.Image = Image.FromStream(new MemoryStream(client.DownloadData(new Uri(new Uri(_Url), img.GetAttributeValue("src", "")))));
            }
            return true;
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            NameValueCollection values = new NameValueCollection
            {
                { "EwbNo", _EwayBillNo }, { "GenBy", _GenBy }, { "EwbDate", _EWBDate }, { "DocNo", _DocNum },
                { "Captcha", txtCaptcha.Text }, { "token", _Token }
            };
            string html;
            using (WebClient client = new WebClient())
            {
                html = Encoding.UTF8.GetString(client.UploadValues(_Url, values));
            }
            if (ShowPrintForm(html))
            {
                // The form stays open with the new captcha and message so that the user can try
                // again.
                txtCaptcha.Clear();
                return;
            }
            File.WriteAllText(WebEwayFile.CopyFiles.BillFile, html);
            DialogResult = DialogResult.OK;
            Close();
        }
    }
}
