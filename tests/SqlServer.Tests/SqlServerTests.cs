// Tests of the SQL Server stand-in (stubs/SqlServer) through System.Data.SqlClient, as the program
// uses it, against the server that .ci/run starts on 127.0.0.1:1433.
using System;
using System.Data;
using System.Data.SqlClient;
using System.Linq;
using Xunit;

namespace SqlServer.Tests
{
    public class SqlServerTests
    {
        static readonly string Run = "t" + Guid.NewGuid().ToString("N").Substring(0, 8);

        static SqlConnection Open(string db = null, string login = "")
        {
            var c = new SqlConnection("Data Source=localhost;" + (db == null ? "" : "Initial Catalog=" + db + ";") + login);
            c.Open();
            return c;
        }

        static object Scalar(SqlConnection c, string sql, params SqlParameter[] ps)
        {
            var cmd = new SqlCommand(sql, c);
            cmd.Parameters.AddRange(ps);
            return cmd.ExecuteScalar();
        }

        static string NewDb(string tag, string schema = null)
        {
            var name = Run + tag;
            using (var c = Open()) Scalar(c, "CREATE DATABASE [" + name + "]");
            if (schema != null) using (var c = Open(name)) Scalar(c, schema);
            return name;
        }

        static string[] Databases(SqlConnection c) =>
            c.GetSchema("databases").Rows.Cast<DataRow>().Select(r => (string)r["database_name"]).ToArray();

        [Fact]
        public void CreatedDatabasesAreListedByGetSchema()
        {
            string a = NewDb("a"), b = NewDb("b");
            using (var c = Open())
            {
                var names = Databases(c);
                Assert.Contains(a, names);
                Assert.Contains(b, names);
            }
        }

        [Fact]
        public void ParametersRoundTripThroughATable()
        {
            var db = NewDb("p", "CREATE TABLE [dbo].[KH] ([id] [int] IDENTITY(1,1) NOT NULL, [Ma] [nvarchar](20) NOT NULL, " +
                "[Tien] [decimal](18, 2) NULL, [Ngay] [datetime] NULL, [Co] [bit] NULL, CONSTRAINT [PK_KH] PRIMARY KEY CLUSTERED ([id] ASC)) ON [PRIMARY]");
            using (var c = Open(db))
            {
                var id = Scalar(c, "INSERT INTO KH (Ma, Tien, Ngay, Co) VALUES (@ma, @tien, @ngay, @co); SELECT SCOPE_IDENTITY()",
                    new SqlParameter("@ma", "Nguyễn"), new SqlParameter("@tien", 12.345m),
                    new SqlParameter("@ngay", new DateTime(2024, 1, 5, 8, 30, 0)), new SqlParameter("@co", true));
                var cmd = new SqlCommand("SELECT TOP 1 Ma + N' - ' + LEFT(Ma, 2), Tien, Ngay, Co, id FROM dbo.KH WHERE id = @id", c);
                cmd.Parameters.AddWithValue("@id", Convert.ToInt32(id));
                using (var r = cmd.ExecuteReader())
                {
                    Assert.True(r.Read());
                    Assert.Equal("Nguyễn - Ng", r.GetString(0));
                    Assert.Equal(12.35m, r.GetDecimal(1));
                    Assert.Equal(new DateTime(2024, 1, 5, 8, 30, 0), r.GetDateTime(2));
                    Assert.True(r.GetBoolean(3));
                    Assert.Equal(1, r.GetInt32(4));
                }
            }
        }

        [Fact]
        public void AdapterWithCommandBuilderUpdatesByKey()
        {
            var db = NewDb("u", "CREATE TABLE T (id int IDENTITY(1,1) PRIMARY KEY, Ten nvarchar(50), Ngay datetime DEFAULT (getdate())); INSERT INTO T (Ten) VALUES (N'a')");
            using (var c = Open(db))
            {
                var da = new SqlDataAdapter("Select * From [T]", c);
                new SqlCommandBuilder(da);
                var dt = new DataTable();
                da.Fill(dt);
                dt.Rows[0]["Ten"] = "b";
                Assert.Equal(1, da.Update(dt));
                Assert.Equal("b", Scalar(c, "SELECT Ten FROM T"));
            }
        }

        [Fact]
        public void StoredProcedureRunsWithParameters()
        {
            var db = NewDb("s", "CREATE TABLE Hang (Ma nvarchar(10), SoLuong int); INSERT INTO Hang VALUES ('A', 3); INSERT INTO Hang VALUES ('B', 5)");
            using (var c = Open(db))
            {
                Scalar(c, "CREATE PROCEDURE dbo.LayHang @ma nvarchar(10), @tong int OUTPUT, @them int = 0 AS BEGIN SET NOCOUNT ON; " +
                    "SELECT @tong = SUM(SoLuong) + @them FROM Hang; SELECT Ma, SoLuong FROM Hang WHERE Ma = @ma END");
                var cmd = new SqlCommand("LayHang", c) { CommandType = CommandType.StoredProcedure };
                cmd.Parameters.AddWithValue("@ma", "B");
                var tong = cmd.Parameters.Add("@tong", SqlDbType.Int);
                tong.Direction = ParameterDirection.Output;
                var dt = new DataTable();
                new SqlDataAdapter(cmd).Fill(dt);
                Assert.Equal(5, dt.Rows.Cast<DataRow>().Single()["SoLuong"]);
                Assert.Equal(8, tong.Value);
                Assert.Equal("A", Scalar(c, "EXEC LayHang @ma = 'A', @tong = 0"));
            }
        }

        [Fact]
        public void BadSqlRaisesSqlServerErrors()
        {
            var db = NewDb("e", "CREATE TABLE K (id int PRIMARY KEY)");
            using (var c = Open(db))
            {
                var e = Assert.Throws<SqlException>(() => Scalar(c, "SELECT * FROM NoSuchTable"));
                Assert.Equal(208, e.Number);
                Assert.Contains("NoSuchTable", e.Message);
                Scalar(c, "INSERT INTO K VALUES (1)");
                Assert.Equal(2627, Assert.Throws<SqlException>(() => Scalar(c, "INSERT INTO K VALUES (1)")).Number);
                Assert.Equal(2812, Assert.Throws<SqlException>(() => Scalar(c, "EXEC NoSuchProc")).Number);
            }
        }

        [Fact]
        public void RolledBackWorkIsGoneAndCommittedWorkStays()
        {
            var db = NewDb("x", "CREATE TABLE K (id int)");
            using (var c = Open(db))
            {
                var tx = c.BeginTransaction();
                new SqlCommand("INSERT INTO K VALUES (1)", c, tx).ExecuteNonQuery();
                tx.Rollback();
                Assert.Equal(0, Scalar(c, "SELECT COUNT(*) FROM K"));
                tx = c.BeginTransaction();
                new SqlCommand("INSERT INTO K VALUES (2)", c, tx).ExecuteNonQuery();
                tx.Commit();
                Assert.Equal(1, Scalar(c, "SELECT COUNT(*) FROM K"));
            }
        }

        [Fact]
        public void LoginConnectsOnlyWithItsPassword()
        {
            string user = Run + "u", db = NewDb("l");
            using (var c = Open()) Scalar(c, "CREATE LOGIN [" + user + "] WITH PASSWORD = 'Mk1', DEFAULT_DATABASE = [" + db + "]");
            Func<string, SqlConnection> As = p => Open(null, "User ID=" + user + ";Password=" + p + ";Pooling=false");
            using (var c = As("Mk1")) Assert.Equal(db, c.Database);
            Assert.Equal(18456, Assert.Throws<SqlException>(() => As("sai").Dispose()).Number);
            using (var c = Open()) Scalar(c, "EXEC sp_password @old = 'Mk1', @new = 'Mk2', @loginame = '" + user + "'");
            Assert.Equal(18456, Assert.Throws<SqlException>(() => As("Mk1").Dispose()).Number);
            using (var c = As("Mk2")) Assert.Equal(user, Scalar(c, "SELECT SUSER_SNAME()"));
            using (var c = Open()) Scalar(c, "DROP LOGIN [" + user + "]");
            Assert.Equal(18456, Assert.Throws<SqlException>(() => As("Mk2").Dispose()).Number);
        }

        [Fact]
        public void DetachedDatabaseLeavesTheListAndAttachBringsItBack()
        {
            var db = NewDb("d", "CREATE TABLE K (id int); INSERT INTO K VALUES (7)");
            using (var c = Open())
            {
                Scalar(c, "EXEC sp_detach_db @dbname = N'" + db + "'");
                Assert.DoesNotContain(db, Databases(c));
                Scalar(c, "EXEC sp_attach_db @dbname = N'" + db + "', @filename1 = N'C:\\Data\\" + db + ".mdf'");
                Assert.Contains(db, Databases(c));
            }
            using (var c = Open(db)) Assert.Equal(7, Scalar(c, "SELECT id FROM K"));
        }

        [Fact]
        public void AttachDbFilenameOpensTheFileAsTheDatabaseNamed()
        {
            var db = NewDb("af", "CREATE TABLE K (id int); INSERT INTO K VALUES (5)");
            var file = System.IO.Path.Combine(System.IO.Path.GetTempPath(), db + ".accdb");
            using (var c = Open()) Scalar(c, "BACKUP DATABASE [" + db + "] TO DISK = N'" + file + "'");
            using (var c = Open(db + "copy", "AttachDbFilename=" + file + ";")) Assert.Equal(5, Scalar(c, "SELECT id FROM K"));
            Assert.Throws<SqlException>(() => Open(db + "none", "AttachDbFilename=" + file + "x;"));
        }

        [Fact]
        public void CreateSchemaIsTakenAndItsNamesWork()
        {
            var db = NewDb("c");
            using (var c = Open(db))
            {
                Scalar(c, "CREATE SCHEMA dbsys");
                Scalar(c, "CREATE TABLE dbsys.limit_system (limit_code nvarchar(50) PRIMARY KEY, limit_value nvarchar(255))");
                Scalar(c, "INSERT INTO dbsys.limit_system VALUES (N'TAILIEU', N'5')");
                Assert.Equal("5", Scalar(c, "SELECT limit_value from dbsys.limit_system WHERE limit_code='TAILIEU'"));
            }
        }

        [Fact]
        public void StatementsAfterInsertValuesNeedNoSemicolon()
        {
            var db = NewDb("i", "CREATE TABLE K (id int)");
            using (var c = Open(db))
            {
                Assert.Equal(1, Scalar(c, "INSERT INTO K VALUES (1)\nSELECT COUNT(*) FROM K"));
                Assert.Equal(3, Scalar(c, "INSERT INTO K VALUES (2)\nINSERT K SELECT 3\nEXEC('SELECT COUNT(*) FROM K')"));
            }
        }

        [Fact]
        public void DefaultGetdateWithoutParenthesesFillsTheDate()
        {
            var db = NewDb("g", "CREATE TABLE K (id int, Ngay datetime NOT NULL DEFAULT GETDATE())");
            using (var c = Open(db))
            {
                Scalar(c, "INSERT INTO K (id) VALUES (1)");
                Assert.Equal(DateTime.Today, ((DateTime)Scalar(c, "SELECT Ngay FROM K")).Date);
            }
        }

        [Fact]
        public void AdoRecordsetStateIsOpenOnlyAfterARead()
        {
            var cn = new ADODB.Connection();
            cn.Open("Provider=SQLOLEDB;Data Source=localhost;Initial Catalog=" + NewDb("r", "CREATE TABLE K (id int)"));
            var rs = new ADODB.Recordset();
            Assert.Equal(0, rs.State);
            rs.Open("SELECT id FROM K", cn);
            Assert.Equal(1, rs.State);
            rs.Close();
            Assert.Equal(0, rs.State);
            Assert.Throws<SqlException>(() => rs.Open("SELECT Mk_Kho FROM Tmp_tkTonKho", cn));
            Assert.Equal(0, rs.State);
            cn.Close();
        }

        [Fact]
        public void InlineTableFunctionInFromTakesItsArguments()
        {
            var db = NewDb("f", "CREATE TABLE K (ma nvarchar(10), thang nvarchar(6), sl int)");
            using (var c = Open(db))
            {
                Scalar(c, "INSERT INTO K VALUES ('a', '200712', 2), ('b', '200712', 3), ('a', '200711', 5)");
                Scalar(c, "CREATE FUNCTION dbo.F_k(@ma nvarchar(10), @thang nvarchar(6)) RETURNS TABLE AS RETURN (SELECT ma, sl * 10 AS gt FROM K WHERE ma >= @ma AND thang = @thang)");
                Assert.Equal(30L, Convert.ToInt64(Scalar(c, "SELECT SUM(gt) FROM dbo.F_k('b', @t) f WHERE f.ma <> 'c'", new SqlParameter("@t", "200712"))));
                Assert.Throws<SqlException>(() => Scalar(c, "SELECT * FROM dbo.F_k('a')"));
            }
        }

        [Fact]
        public void DatetimeColumnComparedWithADateLiteralKeepsThatDaysMidnight()
        {
            var db = NewDb("t", "CREATE TABLE K (Ngay_ct datetime, Ma nvarchar(30))");
            using (var c = Open(db))
            {
                Scalar(c, "INSERT INTO K VALUES ('2026-12-15', '2026-12-15 00:00:00.000'), ('2026-12-16', 'x')");
                Assert.Equal(1, Scalar(c, "SELECT COUNT(*) FROM K WHERE Ngay_ct <= '2026-12-15'"));
                Assert.Equal(0, Scalar(c, "SELECT COUNT(*) FROM K WHERE Ma <= '2026-12-15'"));
            }
        }
    }
}
