using System;
using System.Collections.Generic;
using System.Data;
using System.Data.SqlClient;
using System.Reflection;
using System.Windows.Forms;
using ConvertDB.Common;
using ConvertDB.ConvertFactory;
using ConvertDB.VietFontConverter;
using ConvertDB.vnConvert;
using Xunit;

// frmMain, the clipboard and ReportInfo's statics are shared: the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace ConvertDB.Tests
{
    /// <summary>
    /// CConvertDB and frmMain against the SQL Server stand-in that .ci/run starts on localhost:1433.
    /// </summary>
    public class ConvertDBTests
    {
        const string Server = "Data Source=localhost";

        static string NewDb()
        {
            string name = "cv" + Guid.NewGuid().ToString("N").Substring(0, 10);
            Exec(null, "CREATE DATABASE [" + name + "]");
            Exec(name, "CREATE TABLE KhachHang (Ma int NOT NULL PRIMARY KEY, Ten nvarchar(50), DiaChi nvarchar(100), SoDu float)");
            Exec(name, "CREATE TABLE GhiChu (NoiDung nvarchar(100), Ma int, Ngay datetime)");
            string[] rows = {
                "INSERT INTO KhachHang VALUES (1, @a, @b, 1.5)", "INSERT INTO KhachHang VALUES (2, 'Cty ABC', NULL, 0)",
                "INSERT INTO GhiChu VALUES (@a, 1, '2024-01-02')", "INSERT INTO GhiChu VALUES (@b, 2, NULL)",
                "INSERT INTO GhiChu VALUES ('plain text', 3, NULL)" };
            foreach (string sql in rows)
                Exec(name, sql, ConvertFontTests.To(FontIndex.TCV, "Nguyễn Văn Đức"), ConvertFontTests.To(FontIndex.TCV, "Đường phố Hà Nội"));
            return name;
        }

        static string Cs(string db)
        {
            return Server + (db == null ? "" : ";Initial Catalog=" + db);
        }

        static void Exec(string db, string sql, params object[] values)
        {
            using (SqlConnection c = new SqlConnection(Cs(db)))
            using (SqlCommand cmd = new SqlCommand(sql, c))
            {
                if (sql.Contains("@a")) cmd.Parameters.AddWithValue("@a", values[0]);
                if (sql.Contains("@b")) cmd.Parameters.AddWithValue("@b", values[1]);
                c.Open();
                cmd.ExecuteNonQuery();
            }
        }

        static List<string> Read(string db, string sql)
        {
            List<string> r = new List<string>();
            using (SqlConnection c = new SqlConnection(Cs(db)))
            using (SqlCommand cmd = new SqlCommand(sql, c))
            {
                c.Open();
                using (SqlDataReader rd = cmd.ExecuteReader())
                    while (rd.Read()) r.Add(rd.IsDBNull(0) ? null : rd.GetString(0));
            }
            return r;
        }

        [Fact]
        public void ConvertsTablesWithAndWithoutPrimaryKey()
        {
            string db = NewDb();
            DBInfo info = new DBInfo();
            info.DBType = "MSSQL";
            info.DBName = db;
            info.ConnectionString = Cs(db);
            ConvertInfo cv = new ConvertInfo();
            cv.MaNguon = FontIndex.TCV;
            cv.MaDich = FontIndex.UNI;
            cv.AddTable("KhachHang");
            cv.AddTable("GhiChu");
            ReportInfo.Reset();
            // As frmMain does: one converter reads the schema, a new one converts with it.
            Assert.True(new CConvertDB<SqlConnection, SqlDataAdapter, SqlCommand, SqlCommandBuilder, SqlParameter>(info, cv).GetSqlSchema(ref info.Schema));
            CConvertDB<SqlConnection, SqlDataAdapter, SqlCommand, SqlCommandBuilder, SqlParameter> cdb =
                new CConvertDB<SqlConnection, SqlDataAdapter, SqlCommand, SqlCommandBuilder, SqlParameter>(info, cv);
            List<ReportInfo> done = new List<ReportInfo>();
            List<Exception> errors = new List<Exception>();
            cdb.CurrentTableFinished += (s, e) => done.Add(e);
            cdb.Error += (s, e) => errors.Add((Exception)s);
            List<string> viaAdapter = new List<string>();
            cdb.Updated += (s, e) => viaAdapter.Add(e.TableName);
            cdb.Convert();

            Assert.Empty(errors);
            Assert.True(ReportInfo.Result);
            Assert.Equal(new[] { "Nguyễn Văn Đức", "Cty ABC" }, Read(db, "SELECT Ten FROM KhachHang ORDER BY Ma"));
            Assert.Equal(new[] { "Đường phố Hà Nội", null }, Read(db, "SELECT DiaChi FROM KhachHang ORDER BY Ma"));
            Assert.Equal(new[] { "Nguyễn Văn Đức", "Đường phố Hà Nội", "plain text" }, Read(db, "SELECT NoiDung FROM GhiChu ORDER BY Ma"));
            Assert.Equal(new[] { "KhachHang", "GhiChu" }, done.ConvertAll(r => r.TableName).ToArray());
            Assert.Equal(new[] { 1, 2 }, done.ConvertAll(r => r.VietDataRows).ToArray());
            Assert.Equal(new[] { 1, 2 }, done.ConvertAll(r => r.ConvertedRows).ToArray());
            Assert.Equal(new[] { "KhachHang" }, viaAdapter.ToArray());
            Assert.Equal(5, ReportInfo.TotalRowsAllTable);
        }

        static Control Find(Control p, string name)
        {
            foreach (Control c in p.Controls)
            {
                if (c.Name == name) return c;
                Control r = Find(c, name);
                if (r != null) return r;
            }
            return null;
        }

        static object Call(frmMain f, string method, params object[] args)
        {
            return typeof(frmMain).GetMethod(method, BindingFlags.NonPublic | BindingFlags.Instance).Invoke(f, args);
        }

        [Fact]
        public void RefusesToStartWithNoTableChosen()
        {
            string db = NewDb();
            using (frmMain f = new frmMain())
            {
                f.Show();
                f.dbInfo.DBType = "MSSQL";
                f.dbInfo.DBName = db;
                f.dbInfo.ConnectionString = Cs(db);
                Assert.True((bool)Call(f, "ConnectDB"));
                Assert.Equal(new[] { "GhiChu", "KhachHang" }, new[] { f.trvDataSource.Nodes[0].Nodes[0].Nodes[0].Name, f.trvDataSource.Nodes[0].Nodes[0].Nodes[1].Name });
                Call(f, "Enable", true);
                ((RadioButton)Find(f, "radioSome")).Checked = true;
                ((ComboBox)Find(f, "cbSrc")).SelectedIndex = 2;
                ((ComboBox)Find(f, "cbDest")).SelectedIndex = 0;
                string shown = null;
                Timer t = new Timer();
                t.Interval = 300;
                t.Tick += (s, e) =>
                {
                    foreach (Form o in Application.OpenForms)
                        if (o != f) { shown = o.Text; t.Stop(); o.Close(); break; }
                };
                t.Start();
                ((Button)Find(f, "btn_Begin")).PerformClick();
                t.Stop();
                Assert.Equal("Thông báo", shown);
                Assert.True(((Button)Find(f, "btn_Begin")).Enabled);
            }
            Assert.Equal(ConvertFontTests.To(FontIndex.TCV, "Nguyễn Văn Đức"), Read(db, "SELECT Ten FROM KhachHang WHERE Ma = 1")[0]);
        }
    }
}
