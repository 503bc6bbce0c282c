using System;
using System.Data;
using System.Drawing;
using System.Windows.Forms;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Xem lược đồ CSDL (các bảng và cột)
    /// </summary>
    public class frmSchema : Form
    {
        private DataGridView grdSchema;

        public frmSchema(DataView dv)
        {
            InitializeComponent();
            grdSchema.DataSource = dv;
        }

        private void InitializeComponent()
        {
            this.grdSchema = new DataGridView();
            this.SuspendLayout();
            this.grdSchema.Dock = DockStyle.Fill;
            this.grdSchema.Name = "grdSchema";
            this.grdSchema.ReadOnly = true;
            this.grdSchema.AllowUserToAddRows = false;
            this.ClientSize = new Size(640, 400);
            this.Controls.Add(this.grdSchema);
            this.Name = "frmSchema";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Lược đồ cơ sở dữ liệu";
            this.ResumeLayout(false);
        }
    }
}
