using System;
using System.Drawing;
using System.Windows.Forms;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Thông báo kết thúc chuyển mã; OK mở báo cáo.
    /// </summary>
    public class frmMsg : Form
    {
        private Label lbMsg;
        private Button btnReport, btnClose;

        public frmMsg()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.lbMsg = new Label();
            this.btnReport = new Button();
            this.btnClose = new Button();
            this.SuspendLayout();
            this.lbMsg.Location = new Point(12, 12);
            this.lbMsg.Name = "lbMsg";
            this.lbMsg.Size = new Size(336, 60);
            this.btnReport.DialogResult = DialogResult.OK;
            this.btnReport.Location = new Point(172, 80);
            this.btnReport.Name = "btnReport";
            this.btnReport.Size = new Size(85, 25);
            this.btnReport.TabIndex = 0;
            this.btnReport.Text = "&Xem báo cáo";
            this.btnClose.DialogResult = DialogResult.Cancel;
            this.btnClose.Location = new Point(263, 80);
            this.btnClose.Name = "btnClose";
            this.btnClose.Size = new Size(85, 25);
            this.btnClose.TabIndex = 1;
            this.btnClose.Text = "Đó&ng";
            this.AcceptButton = this.btnReport;
            this.CancelButton = this.btnClose;
            this.ClientSize = new Size(360, 117);
            this.Controls.Add(this.lbMsg);
            this.Controls.Add(this.btnReport);
            this.Controls.Add(this.btnClose);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmMsg";
            this.StartPosition = FormStartPosition.CenterParent;
            this.ResumeLayout(false);
        }

        /// <summary>Hiện thông báo; trả về OK khi người dùng chọn xem báo cáo.</summary>
        public DialogResult ShowMsg(string text, string caption)
        {
            lbMsg.Text = text;
            Text = caption;
            return ShowDialog();
        }
    }
}
