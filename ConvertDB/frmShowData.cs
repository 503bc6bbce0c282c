using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Xem dữ liệu của một bảng
    /// </summary>
    public class frmShowData : Form
    {
        private DataGridView grdData;

        public frmShowData()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
            this.grdData = new DataGridView();
            this.SuspendLayout();
            this.grdData.Dock = DockStyle.Fill;
            this.grdData.Name = "grdData";
            this.grdData.ReadOnly = true;
            this.grdData.AllowUserToAddRows = false;
            this.ClientSize = new Size(640, 400);
            this.Controls.Add(this.grdData);
            this.Name = "frmShowData";
            this.StartPosition = FormStartPosition.CenterScreen;
            this.Text = "Dữ liệu của bảng";
            this.ResumeLayout(false);
        }

        /// <summary>Hiện dữ liệu của bảng tb.</summary>
        public void ShowData(DataTable tb)
        {
            grdData.DataSource = tb;
            Text = "Dữ liệu của bảng (" + tb.Rows.Count + " mẫu tin)";
            Show();
        }
    }
}
