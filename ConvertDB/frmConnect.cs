using System;
using System.Data.Odbc;
using System.Data.SqlClient;
using System.Drawing;
using System.Windows.Forms;
using ConvertDB.Common;
using ConvertDB.ConvertFactory;

namespace ConvertDB.VietFontConverter
{
    /// <summary>
    /// Hộp thoại kết nối CSDL: điền main.dbInfo; Tag = "OK" khi kết nối, "Cancle" khi bỏ qua.
    /// </summary>
    public class frmConnect : Form
    {
        public frmMain main;
        static readonly string[] DBTypes = { "MSSQL", "Access", "Odbc", "Oracle" };

        private Label label1, label2, label3, label4, label5;
        private ComboBox cboType;
        private TextBox txtServer, txtDatabase, txtUser, txtPass;
        private Button btnBrowse, btnOK, btnCancel;

        public frmConnect()
        {
            InitializeComponent();
            cboType.SelectedIndex = 0;
        }

        private void InitializeComponent()
        {
            this.label1 = new Label(); this.label2 = new Label(); this.label3 = new Label();
            this.label4 = new Label(); this.label5 = new Label();
            this.cboType = new ComboBox();
            this.txtServer = new TextBox(); this.txtDatabase = new TextBox();
            this.txtUser = new TextBox(); this.txtPass = new TextBox();
            this.btnBrowse = new Button(); this.btnOK = new Button(); this.btnCancel = new Button();
            this.SuspendLayout();
            Label[] labels = { label1, label2, label3, label4, label5 };
            string[] texts = { "Loại CSDL", "Máy chủ / DSN", "CSDL / Tập tin", "Người dùng", "Mật khẩu" };
            Control[] edits = { cboType, txtServer, txtDatabase, txtUser, txtPass };
            string[] names = { "cboType", "txtServer", "txtDatabase", "txtUser", "txtPass" };
            for (int i = 0; i < 5; i++)
            {
                labels[i].AutoSize = true;
                labels[i].BackColor = Color.Transparent;
                labels[i].Location = new Point(12, 17 + i * 30);
                labels[i].Name = "label" + (i + 1);
                labels[i].Text = texts[i];
                edits[i].Location = new Point(110, 14 + i * 30);
                edits[i].Size = new Size(i == 2 ? 190 : 220, 21);
                edits[i].Name = names[i];
                edits[i].TabIndex = i;
                this.Controls.Add(labels[i]);
                this.Controls.Add(edits[i]);
            }
            this.cboType.DropDownStyle = ComboBoxStyle.DropDownList;
            this.cboType.Items.AddRange(new object[] { "MS SQL Server", "Microsoft Access", "ODBC", "Oracle" });
            this.txtPass.PasswordChar = '*';
            this.btnBrowse.Location = new Point(302, 73);
            this.btnBrowse.Name = "btnBrowse";
            this.btnBrowse.Size = new Size(28, 22);
            this.btnBrowse.TabIndex = 5;
            this.btnBrowse.Text = "...";
            this.btnBrowse.Click += new EventHandler(this.btnBrowse_Click);
            this.btnOK.Location = new Point(164, 166);
            this.btnOK.Name = "btnOK";
            this.btnOK.Size = new Size(80, 25);
            this.btnOK.TabIndex = 6;
            this.btnOK.Text = "&Kết nối";
            this.btnOK.Click += new EventHandler(this.btnOK_Click);
            this.btnCancel.DialogResult = DialogResult.Cancel;
            this.btnCancel.Location = new Point(250, 166);
            this.btnCancel.Name = "btnCancel";
            this.btnCancel.Size = new Size(80, 25);
            this.btnCancel.TabIndex = 7;
            this.btnCancel.Text = "&Hủy bỏ";
            this.AcceptButton = this.btnOK;
            this.CancelButton = this.btnCancel;
            this.ClientSize = new Size(344, 203);
            this.Controls.Add(this.btnBrowse);
            this.Controls.Add(this.btnOK);
            this.Controls.Add(this.btnCancel);
            this.FormBorderStyle = FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "frmConnect";
            this.StartPosition = FormStartPosition.CenterParent;
            this.Text = "Kết nối cơ sở dữ liệu";
            this.VisibleChanged += new EventHandler(this.frmConnect_VisibleChanged);
            this.ResumeLayout(false);
            this.PerformLayout();
        }

        private void frmConnect_VisibleChanged(object sender, EventArgs e)
        {
            // Every showing starts as a cancel; only the connect button changes it.
            if (Visible) Tag = "Cancle";
        }

        private void btnBrowse_Click(object sender, EventArgs e)
        {
            using (OpenFileDialog dlg = new OpenFileDialog())
            {
                dlg.Filter = "Microsoft Access (*.mdb)|*.mdb|Tất cả (*.*)|*.*";
                if (dlg.ShowDialog(this) == DialogResult.OK)
                {
                    txtDatabase.Text = dlg.FileName;
                    cboType.SelectedIndex = 1;
                }
            }
        }

        private void btnOK_Click(object sender, EventArgs e)
        {
            DBInfo db = main.dbInfo;
            db.DBType = DBTypes[cboType.SelectedIndex];
            db.Server = txtServer.Text.Trim();
            db.DBName = txtDatabase.Text.Trim();
            db.User = txtUser.Text.Trim();
            db.UserPass = db.DBPass = txtPass.Text;
            switch (db.DBType)
            {
                case "MSSQL":
                    SqlConnectionStringBuilder sb = new SqlConnectionStringBuilder();
                    sb.DataSource = db.Server;
                    sb.InitialCatalog = db.DBName;
                    // No user name: the server's trusted login (Mono's SqlClient has no Windows authentication).
                    if (db.User != "") { sb.UserID = db.User; sb.Password = db.UserPass; }
                    db.ConnectionString = sb.ConnectionString;
                    break;
                case "Access":
                    db.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" + db.DBName
                        + ";Jet OLEDB:Database Password=" + db.DBPass;
                    break;
                case "Odbc":
                    db.ConnectionString = "DSN=" + db.Server + ";UID=" + db.User + ";PWD=" + db.UserPass;
                    try
                    {
                        // The ODBC source names its server and driver only once connected.
                        using (OdbcConnection c = new OdbcConnection(db.ConnectionString))
                        {
                            c.Open();
                            db.DataSource = c.DataSource;
                            db.Driver = c.Driver;
                        }
                    }
                    catch (Exception ex)
                    {
                        Msg.show("Không kết nối được nguồn ODBC: " + ex.Message);
                        return;
                    }
                    break;
                default:
                    db.ConnectionString = "Data Source=" + db.Server + ";User Id=" + db.User + ";Password=" + db.UserPass;
                    break;
            }
            Tag = "OK";
            DialogResult = DialogResult.OK;
        }
    }
}
