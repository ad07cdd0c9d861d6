/*
 * Runs the captcha form against a local portal process and checks which answers save a bill.
 * xunit's class fixture shares one Portal among the class's tests; it starts the executable, under
 * mono on Unix, and waits for its first output line. Answer first clears the old bill, then drives
 * the modal form from its Shown event so no user is needed.
 */
using System;
using System.Diagnostics;
using System.IO;
using System.Windows.Forms;
using WebEway;
using WebEwayFile;
using Xunit;

// Starts the portal stand-in with the fixed captcha ABCDE on the port of App.config.
public sealed class Portal : IDisposable
{
    private readonly Process _Process;

    public Portal()
    {
        string exe = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "EWayBillPortal.exe");
        bool unix = Environment.OSVersion.Platform == PlatformID.Unix;
        _Process = Process.Start(new ProcessStartInfo(unix ? "mono" : exe, (unix ? "\"" + exe + "\" " : "") + "8086 ABCDE")
        {
            UseShellExecute = false,
            RedirectStandardOutput = true
        });
        // Blocks until the process writes a line, taken as its ready signal, so no test posts
        // before it listens.
        _Process.StandardOutput.ReadLine();
    }

    public void Dispose()
    {
        _Process.Kill();
    }
}

public class WebEwayTests : IClassFixture<Portal>
{
    // Shows the captcha form for a bill, answers it once and closes it if it stays open.
    private static DialogResult Answer(string DocNum, string Captcha, out string Error)
    {
        CopyFiles.SaveAndOpen();
        using (Frm_Captcha frm = new Frm_Captcha())
        {
            frm.SendOption("321000000002", "27AABCT1332L1ZT", "14/12/2026", DocNum);
            string error = null;
            frm.Shown += (sender, e) =>
            {
                frm.txtCaptcha.Text = Captcha;
                frm.btnOK.PerformClick();
                error = frm.lblError.Text;
                // A refused answer leaves DialogResult at None and the form open, so it is closed
                // here, or ShowDialog would never return.
                if (frm.DialogResult == DialogResult.None)
                    frm.Close();
            };
            DialogResult result = frm.ShowDialog();
            Error = error;
            return result;
        }
    }

    [Fact]
    public void RightCaptchaSavesTheBill()
    {
        string error;
        // The answer is lowercase while the portal was started with ABCDE, and the test still
        // expects OK.
        Assert.Equal(DialogResult.OK, Answer("INV-102", "abcde", out error));
        string bill = File.ReadAllText(CopyFiles.BillFile);
        Assert.Contains("321000000002", bill);
        Assert.Contains("Pune", bill);
        Assert.Contains("Hyderabad", bill);
    }

    [Theory]
    [InlineData("INV-102", "WRONG", "Invalid captcha")]
    [InlineData("INV-999", "ABCDE", "E-Way Bill not found")]
    public void RefusedAnswerKeepsTheFormOpen(string DocNum, string Captcha, string Message)
    {
        string error;
        Assert.NotEqual(DialogResult.OK, Answer(DocNum, Captcha, out error));
        Assert.Equal(Message, error);
        // Answer ran SaveAndOpen first, so a missing file shows that the refused reply was not
        // written.
        Assert.False(File.Exists(CopyFiles.BillFile));
    }

    [Fact]
    public void SaveAndOpenRemovesAnOldBill()
    {
        Directory.CreateDirectory(Path.GetDirectoryName(CopyFiles.BillFile));
        File.WriteAllText(CopyFiles.BillFile, "old bill");
        CopyFiles.SaveAndOpen();
        Assert.False(File.Exists(CopyFiles.BillFile));
        Assert.True(Directory.Exists(Path.GetDirectoryName(CopyFiles.BillFile)));
    }
}
