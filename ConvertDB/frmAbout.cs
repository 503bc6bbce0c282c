using System;
using System.Drawing;
using System.Windows.Forms;
using ConvertDB.Common;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Thông tin phần mềm
    /// </summary>
    public class frmAbout : Form
    {
        private Label lbTitle, lbInfo;
        private Button btnOK;

        public frmAbout()
        {
            InitializeComponent();
            lbTitle.Text = SingletonMemory.GetInstance().AppTitle;
            lbInfo.Text = "Chuyển mã tiếng Việt cho cơ sở dữ liệu và Clipboard.\r\nPhiên bản " + SingletonMemory.GetInstance().Version
                + (SingletonMemory.GetInstance().IsRegistered ? "" : " (miễn phí)");
        }

        private void InitializeComponent()
        {
            this.lbTitle = new Label();
            this.lbInfo = new Label();
            this.btnOK = new Button();
            this.SuspendLayout();
            this.lbTitle.Font = new Font("Tahoma", 10F, FontStyle.Bold);
            this.lbTitle.Location = new Point(12, 12);
            this.lbTitle.Name = "lbTitle";
            this.lbTitle.Size = new Size(316, 22);
            this.lbInfo.Location = new Point(12, 40);
            this.lbInfo.Name = "lbInfo";
            this.lbInfo.Size = new Size(316, 40);
            this.btnOK.DialogResult = DialogResult.OK;
            this.btnOK.Location = new Point(253, 86);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(75, 25);
            this.btnOK.TabIndex = 0;
            this.btnOK.Text = "&Đóng";
            this.AcceptButton = this.btnOK;
            this.CancelButton = this.btnOK;
            this.ClientSize = new Size(340, 123);
            this.Controls.Add(this.lbTitle);
            this.Controls.Add(this.lbInfo);
            this.Controls.Add(this.btnOK);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmAbout";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Thông tin phần mềm";
            this.ResumeLayout(false);
        }
    }
}
