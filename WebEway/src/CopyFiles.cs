using System.IO;

namespace WebEwayFile
{
    public static class CopyFiles
    {
        // The bill page that Frm_Captcha saves and Frm_Browser opens.
        public static readonly string BillFile = Path.Combine(Path.GetTempPath(), "WebEway", "EwayBill.html");

        // Creates the bill folder and removes a bill left by an earlier print, so no old bill is shown.
        public static void SaveAndOpen()
        {
            Directory.CreateDirectory(Path.GetDirectoryName(BillFile));
            File.Delete(BillFile);
        }
    }
}
