// Stand-in for ADODB (Microsoft ActiveX Data Objects, the COM interop library): Connection, Recordset
// and Command over System.Data.SqlClient, against the same SQL Server (or its stand-in).
using System.Data;
using System.Data.Common;
using System.Data.SqlClient;

namespace ADODB
{
    public class Connection
    {
        internal SqlConnection Sql;
        public string ConnectionString { get; set; } = "";

        /// <summary>Opens an ADO connection string ("Provider=SQLOLEDB;Data Source=...;Initial Catalog=...") through SqlClient.</summary>
        public void Open(string connectionString = null, string userId = null, string password = null)
        {
            if (!string.IsNullOrEmpty(connectionString)) ConnectionString = connectionString;
            var b = new DbConnectionStringBuilder { ConnectionString = ConnectionString };
            b.Remove("Provider");
            if (!string.IsNullOrEmpty(userId)) { b["User ID"] = userId; b["Password"] = password ?? ""; }
            Sql = new SqlConnection(b.ConnectionString);
            Sql.Open();
        }

        public int State => Sql != null && Sql.State == System.Data.ConnectionState.Open ? 1 : 0;

        public Recordset Execute(string commandText)
        {
            var rs = new Recordset();
            rs.Open(commandText, this);
            return rs;
        }

        public void Close() { Sql?.Dispose(); Sql = null; }
    }

    public class Command
    {
        public Connection ActiveConnection { get; set; }
        public string CommandText { get; set; }
        public int CommandTimeout { get; set; } = 30;

        public Recordset Execute() => ActiveConnection.Execute(CommandText);
    }

    /// <summary>A static, client-side recordset: the rows are read when it opens.</summary>
    public class Recordset
    {
        DataTable table = new DataTable();
        int pos;
        bool open;

        public void Open(object source, object activeConnection)
        {
            var cn = (Connection)activeConnection;
            using (var cmd = new SqlCommand(source.ToString(), cn.Sql))
            using (var r = cmd.ExecuteReader())
            {
                table = new DataTable();
                table.Load(r);
            }
            pos = 0; open = table.Columns.Count > 0; // a statement that returns no rows leaves it closed
        }

        /// <summary>0 (adStateClosed) until Open reads a result and after Close, else 1 (adStateOpen).</summary>
        public int State => open ? 1 : 0;

        public bool EOF => pos >= table.Rows.Count;
        public bool BOF => pos < 0 || table.Rows.Count == 0;
        public int RecordCount => table.Rows.Count;
        public Fields Fields => new Fields(this);
        public Field this[object index] => Fields[index];
        public void MoveNext() => pos++;
        public void MoveFirst() => pos = 0;
        public void Close() { table = new DataTable(); open = false; }

        internal DataTable Table => table;
        internal DataRow Row => pos >= 0 && pos < table.Rows.Count ? table.Rows[pos] : throw new System.InvalidOperationException("Either BOF or EOF is True, or the current record has been deleted.");
    }

    public class Fields
    {
        readonly Recordset rs;
        internal Fields(Recordset rs) { this.rs = rs; }
        public int Count => rs.Table.Columns.Count;
        public Field this[object index] =>
            new Field(rs, index is string s ? rs.Table.Columns[s] ?? throw new System.IndexOutOfRangeException(s) : rs.Table.Columns[System.Convert.ToInt32(index)]);
    }

    public class Field
    {
        readonly Recordset rs;
        readonly DataColumn col;
        internal Field(Recordset rs, DataColumn col) { this.rs = rs; this.col = col; }
        public string Name => col.ColumnName;
        public object Value => rs.Row[col];
    }
}
