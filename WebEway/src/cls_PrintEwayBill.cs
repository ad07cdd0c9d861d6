/*
 * Gates an e-way bill print flow on a fixed key, then prepares supporting files, hands the bill
 * details to a captcha dialog and opens a browser dialog after it.
 */
using System;

using System.Windows.Forms;
using HtmlAgilityPack;
using WebEway;
using WebEwayFile;

namespace WebEway
{
    public class cls_PrintEwayBill
    {
        public void PrintBill(string Key, string _EwayBillNo, string _GenBy, string _EWBDate, string _DocNum)
        {
            // Any other key returns without showing a form or copying files.
            if (Key == "hNNn5yd2H6Q=")
            {
                // Supporting files are prepared before either form is shown.
                CopyFiles();
                Frm_Captcha frmcaptcha = new Frm_Captcha();
                // The four bill values pass through UtilityFunction.DBNullToStr before the captcha
                // form receives them.
                frmcaptcha.SendOption(UtilityFunction.DBNullToStr(_EwayBillNo), UtilityFunction.DBNullToStr(_GenBy), UtilityFunction.DBNullToStr(_EWBDate), UtilityFunction.DBNullToStr(_DocNum));
                // The browser opens only when the captcha form returns OK.
                if (frmcaptcha.ShowDialog() == DialogResult.OK)
                {
                    Frm_Browser frmbrowser = new Frm_Browser();
                    frmbrowser.ShowDialog();
                }
            }
        }

        private void CopyFiles()
        {
            WebEwayFile.CopyFiles.SaveAndOpen();
        }

    }
}
