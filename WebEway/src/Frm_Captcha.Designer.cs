using System.Windows.Forms;

namespace WebEway
{
    partial class Frm_Captcha
    {
        internal PictureBox picCaptcha;
        internal TextBox txtCaptcha;
        internal Label lblError;
        internal Button btnOK;
        internal Button btnCancel;

        private void InitializeComponent()
        {
            picCaptcha = new PictureBox { Location = new System.Drawing.Point(12, 12), Size = new System.Drawing.Size(200, 50), SizeMode = PictureBoxSizeMode.Zoom };
            txtCaptcha = new TextBox { Location = new System.Drawing.Point(12, 70), Width = 200 };
            lblError = new Label { Location = new System.Drawing.Point(12, 98), Size = new System.Drawing.Size(200, 20), ForeColor = System.Drawing.Color.Red };
            btnOK = new Button { Text = "OK", Location = new System.Drawing.Point(56, 124) };
            btnCancel = new Button { Text = "Cancel", Location = new System.Drawing.Point(137, 124), DialogResult = DialogResult.Cancel };
            btnOK.Click += btnOK_Click;
            Controls.AddRange(new Control[] { picCaptcha, txtCaptcha, lblError, btnOK, btnCancel });
            AcceptButton = btnOK;
            CancelButton = btnCancel;
            ClientSize = new System.Drawing.Size(224, 159);
            FormBorderStyle = FormBorderStyle.FixedDialog;
            StartPosition = FormStartPosition.CenterScreen;
            Text = "Enter Captcha";
        }
    }
}
