using System;
using System.Drawing;
using System.Windows.Forms;
using ConvertDB.Common;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Đăng ký bản quyền. No key exists for this program, so every key is refused.
    /// </summary>
    public class frmLicense : Form
    {
        private Label label1;
        private TextBox txtKey;
        private Button btnRegister, btnClose;

        public frmLicense()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.label1 = new Label();
            this.txtKey = new TextBox();
            this.btnRegister = new Button();
            this.btnClose = new Button();
            this.SuspendLayout();
            this.label1.AutoSize = true;
            this.label1.Location = new Point(12, 17);
            this.label1.Name = "label1";
            this.label1.Text = "Mã đăng ký";
            this.txtKey.Location = new Point(90, 14);
            this.txtKey.Name = "txtKey";
            this.txtKey.Size = new Size(238, 21);
            this.txtKey.TabIndex = 0;
            this.btnRegister.Location = new Point(172, 46);
            this.btnRegister.Name = "btnRegister";
            this.btnRegister.Size = new Size(75, 25);
            this.btnRegister.TabIndex = 1;
            this.btnRegister.Text = "Đăng &ký";
            this.btnRegister.Click += new EventHandler(this.btnRegister_Click);
            this.btnClose.DialogResult = DialogResult.Cancel;
            this.btnClose.Location = new Point(253, 46);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new Size(75, 25);
            this.btnClose.TabIndex = 2;
            this.btnClose.Text = "Đó&ng";
            this.CancelButton = this.btnClose;
            this.ClientSize = new Size(340, 83);
            this.Controls.Add(this.label1);
            this.Controls.Add(this.txtKey);
            this.Controls.Add(this.btnRegister);
            this.Controls.Add(this.btnClose);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmLicense";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Đăng ký";
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private void btnRegister_Click(object sender, EventArgs e)
        {
            Msg.show("Mã đăng ký không hợp lệ.");
        }
    }
}
