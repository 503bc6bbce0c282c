using System;
using System.Data;

namespace ConvertDB.ConvertFactory
{
    /// <summary>
    /// Thông tin của CSDL
    /// </summary>
    public class DBInfo
    {
        /// <summary>
        /// Có khóa chính
        /// </summary>
        public bool HasPrimaryKey;

        public string ConnectionString = "";                    // Chuoi ket noi

        public string DBType = "";                              // access, mssql, firebird, oracle, mysql
        public string Server = "";                              // odbc server
        public string DBName = "";                              // database name, filename.
        public string User = "Admin", UserPass = "", DBPass = ""; // User infomation
        public string DataSource = "";
        public string Driver = "";

        public DataTable Schema;

        /// <summary>
        /// Returns a display name for reports. File-based sources are cut to the file name after
        /// the last backslash. For example, C:\db\a.mdb gives a.mdb.
        /// </summary>
        public string GetDbName()
        {
            if (DBType == "MSSSQL") return DBName;
            else if (DBType == "Odbc") return this.Server;
            
            // Only '\\' separators are handled. A path using '/' is returned whole.
            if (DBName.Contains("\\"))
                return DBName.Substring(DBName.LastIndexOf('\\') + 1);

            return DBName;
        }
    }

    /// <summary>
    /// Thông tin một cột
    /// </summary>
    public class ColumnInfo
    {
        /// <summary>
        /// Kích thước kiểu liệu
        /// </summary>
        public int size;
        /// <summary>
        /// Độ chính xác kiểu liệu
        /// </summary>
        public byte Precision;
        /// <summary>
        /// Kiểu liệu
        /// </summary>
        public string Type = "";
        /// <summary>
        /// Tên cột
        /// </summary>
        public string Name = "";
    }
}
