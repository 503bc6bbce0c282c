using System;
using System.Data;
using System.Data.Common;

namespace ConvertDB.Common
{
    /// <summary>
    /// Kết nối CSDL qua nhà cung cấp T (SqlConnection, OleDbConnection, OdbcConnection...)
    /// </summary>
    internal class CConnect<T> where T : DbConnection, new()
    {
        /// <summary>Chuỗi kết nối được dùng gần nhất, cho các kết nối phụ.</summary>
        public static string SQL_CONN = "";

        readonly T connection = new T();

        public CConnect(string connectionString)
        {
            SQL_CONN = connectionString;
            connection.ConnectionString = connectionString;
        }

        public T Connection
        {
            get { return connection; }
        }

        /// <summary>Mở kết nối nếu chưa mở; false khi không kết nối được.</summary>
        public bool isConnect()
        {
            try
            {
                Connect();
                return true;
            }
            catch (Exception)
            {
                return false;
            }
        }

        public void Connect()
        {
            if (connection.State != ConnectionState.Open)
                connection.Open();
        }

        public void CloseConnect()
        {
            connection.Close();
        }

        /// <summary>
        /// Tạo DataAdapter cho câu lệnh sql, với CommandBuilder sinh các lệnh cập nhật theo khóa chính.
        /// </summary>
        public bool BuiltDa<D, C, CB>(out D da, string sql, string table)
            where D : DbDataAdapter, new()
            where C : DbCommand, new()
            where CB : DbCommandBuilder, new()
        {
            da = new D();
            C cmd = new C();
            cmd.CommandText = sql;
            cmd.Connection = connection;
            da.SelectCommand = cmd;
            CB cb = new CB();
            cb.QuotePrefix = "[";
            cb.QuoteSuffix = "]";
            cb.ConflictOption = ConflictOption.OverwriteChanges;
            cb.DataAdapter = da;
            return true;
        }

        /// <summary>Bảng của câu lệnh sql có khóa chính hay không.</summary>
        public bool HasPK<D, C, CB>(string sql)
            where D : DbDataAdapter, new()
            where C : DbCommand, new()
            where CB : DbCommandBuilder, new()
        {
            D da;
            BuiltDa<D, C, CB>(out da, sql, "");
            using (DataTable t = new DataTable())
            {
                da.FillSchema(t, SchemaType.Source);
                return t.PrimaryKey.Length > 0;
            }
        }
    }
}
