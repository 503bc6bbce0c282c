/*
 * Converts the text in the columns of each listed table from the source encoding (cvInf.MaNguon)
 * to the target encoding (cvInf.MaDich) through ConvertFont, and writes the changed rows back to
 * the database. Convert is the entry point. It writes the report header and checks the connection.
 * It then calls ConvertAllTable, which walks cvInf's tables and hands each one to ConvertTable.
 * That method picks an update path from conn.HasPK: a DataSet filled and saved through a data
 * adapter, or one parameterised UPDATE per changed row whose WHERE clause matches the row's old
 * values. Each table fills one entry of reports at ReportIndex, and column types come from
 * ColInfo, which GetColInfo rebuilds from the schema table. Progress and failures go out through
 * events, and ReportInfo's static flags (Abort, Accepted, Result) let the Error handler stop the
 * run or continue it.
 */
using System;
using System.Collections.Generic;
using System.Text;
using System.Data;
using System.Data.Common;
using System.Data.OleDb;
using System.Windows.Forms;
using ConvertDB.Common;
using ConvertDB.vnConvert;

namespace ConvertDB.ConvertFactory
{
    /// <summary>
    /// Xu ly vao cac bang CSDL tở nguon den dich
    /// </summary>
    internal class CConvertDB<T, D, C, CB, PR> 
        where T : DbConnection,new()
        where D : DbDataAdapter, new()
        where C : DbCommand, new()
        where CB : DbCommandBuilder, new()
        where PR : DbParameter, new()
    {
        /// <summary>
        /// Holds only the table currently being converted on the adapter path; GetDataCol resets it
        /// before each fill, so Tables[0] is always that table.
        /// </summary>
        DataSet ds = new DataSet();
        DataTable dt;
        /// <summary>
        /// Replaced by conn.BuiltDa in GetDataCol and by GetDataTable, so Dispose releases
        /// whichever adapter was assigned last.
        /// </summary>
        D da = new D();
        ConvertFont cfont = new ConvertFont();  // Doi tuong kiem tra va chuyen doi Font
        string[] passTable = new string[] { "" };
        /// <summary>
        /// Starts with one slot and is replaced by an array of cvInf.TableCount entries when
        /// ConvertAllTable begins a fresh run.
        /// </summary>
        ReportInfo[] reports = new ReportInfo[1];
        readonly ConvertInfo cvInf;
        readonly DBInfo dbInf;
        /// <summary>
        /// -1 means no table has started yet; after an accepted error, ConvertAllTable resumes at
        /// ReportIndex + 1, so this value is the position of the last table begun.
        /// </summary>
        int ReportIndex = -1;
        CConnect<T> conn;

        public string Condition1 = "", Condition2 = "";

        /// <summary>
        /// Su kien cap nhat giao dien khi bat dau the hang
        /// </summary>
        public event ConvertHandler CurrentRowStart;

        /// <summary>
        /// Su kien cap nhat giao dien khi bat dau mot bang du lieu
        /// </summary>
        public event ConvertHandler CurrentTableStart;

        /// <summary>
        /// Su kien cap nhat giao dien khi xu ly xong mot hang
        /// </summary>
        public event ConvertHandler CurrentRowFinished;

        /// <summary>
        /// Su kien cap nhat giao dien khi xu ly xong mot bang CSDL
        /// </summary>
        public event ConvertHandler CurrentTableFinished;

        /// <summary>
        /// Su kien cap nhat giao dien khi hoan thanh viec chuyen ma toan bo CSDL
        /// </summary>
        public event ConvertHandler Finished;

        /// <summary>
        /// Su kien cap nhat giao dien khi gap loi
        /// </summary>
        public event ConvertHandler Error;

        /// <summary>
        /// Su kien truoc khi cap nhat
        /// </summary>
        public event ConvertHandler Updating;

        /// <summary>
        /// Su kien sau khi cap nhat
        /// </summary>
        public event ConvertHandler Updated;
        

        /// <summary>
        /// Delegate cho viec cap nhat giao dien
        /// </summary>
        /// <param name="sender">Doi tuong gui su kien</param>
        /// <param name="e">Thong tin bao cao cua bang hien tai</param>
        public delegate void ConvertHandler(object sender, ReportInfo e);

        /// <summary>
        /// Maps lower-cased .NET type names to DbType for parameters; e.g. reader.GetFieldType
        /// gives "Int32", GetDbType lowers it to "int32" and gets DbType.Int32, while an unlisted
        /// name such as "Single" falls back to DbType.String.
        /// </summary>
        Dictionary<string, DbType> dicType = new Dictionary<string, DbType>();

        /// <summary>
        /// Khởi tạo
        /// </summary>
        /// <param name="db">Thông tin cho CSDL</param>
        /// <param name="cv">Thông tin cho chuyển đổi</param>
        public CConvertDB(DBInfo db, ConvertInfo cv)
        {
            // The reference to the schema table is copied into dt by Init, so a later reassignment
            // of dbInf.Schema is not seen by this instance.
            dbInf = db;
            cvInf = cv;
            Init();
        }

        void Init()
        {
            // The connection and schema are fixed for the lifetime of the object; every conversion
            // path uses this conn.
            conn = new CConnect<T>(dbInf.ConnectionString);
            dt = dbInf.Schema;

            // Keys are lower case because GetDbType lowers its argument before the lookup; "char"
            // maps to String because a System.Char value is sent as text.
            dicType.Add("int16", DbType.Int16);
            dicType.Add("int32", DbType.Int32);
            dicType.Add("int64", DbType.Int64);
            dicType.Add("string", DbType.String);
            dicType.Add("double", DbType.Double);
            dicType.Add("char", DbType.String);
            dicType.Add("datetime", DbType.DateTime);
            dicType.Add("binary", DbType.Binary);
            dicType.Add("byte", DbType.Byte);
            dicType.Add("decimal", DbType.Decimal);
            dicType.Add("boolean", DbType.Boolean);
        }


        #region private bool isPass

        /// <summary>
        /// Kiem tra noi dung chuoi s co trong mang passtable
        /// </summary>
        /// <param name="s"></param>
        /// <returns>true la ton tai, false la khong ton tai</returns>
        bool isPass(string s)
        {
            for (int i = 0; i < passTable.Length; i++)
            {
                if (passTable[i] == s)
                    return true;
            }

            return false;
        }
        #endregion

        #region private void Pass(ref string[] dr,string name)

        /// <summary>
        /// them chuoi name vao mang dr
        /// </summary>
        /// <param name="dr"></param>
        /// <param name="name"></param>
        void Pass(ref string[] dr, string name)
        {
            Array.Resize<string>(ref dr, dr.Length + 1);
            dr[dr.Length - 1] = name;
        }
        #endregion


        /// <summary>
        /// Chuyen doi cac kieu du lieu Access sang kieu cho phan Odbc de xu ly chung
        /// </summary>
        /// <param name="iType"></param>
        /// <returns></returns>
        string AccessDataTypeMap(int iType)
        {
            // Only OLE DB type codes 3 (integer) and 7 (date) get their own names; every other
            // code becomes "varchar", which contains "char", so the conversion loops treat all
            // such columns as text and pass them to ConvertFont.
            switch (iType)
            {
                case 3:
                    return "int32";
                case 7:
                    return "datetime";
                default:
                    return "varchar";
            }
        }

        /// <summary>
        /// Rebuilt per table and indexed by column position; the conversion loops index it with the
        /// reader or DataTable column number, so the schema's ORDINAL_POSITION order must match the
        /// column order of SELECT *.
        /// </summary>
        ColumnInfo[] ColInfo;

        /// <summary>
        /// Them thong tin cot mang ColInfo voi tu khoa Type
        /// </summary>
        /// <param name="Table"></param>
        void GetColInfo(string Table)
        {
            // Quotes in the table name are doubled for the filter expression, e.g. O'Hara becomes
            // TABLE_NAME='O''Hara'; sorting by ORDINAL_POSITION lines ColInfo up with the result
            // columns.
            DataRow[] rows = dt.Select("TABLE_NAME='" + EscapeFilter(Table) + "'", "ORDINAL_POSITION ASC");
            string strSize = "COLUMN_SIZE";

            // The character-length column has a different name in the Access and SQL Server schema
            // collections than in the ODBC and Firebird ones.
            if (dbInf.DBType == "Access" || dbInf.DBType == "MSSQL")
            {
                strSize = "CHARACTER_MAXIMUM_LENGTH";
            }

            for (int i = 0; i < rows.Length; i++)
            {
                // Grows the array one slot per schema row and overwrites only the first
                // rows.Length entries; slots beyond that keep whatever an earlier table left
                // there.
                Array.Resize<ColumnInfo>(ref ColInfo, i + 1);
                ColInfo[i] = new ColumnInfo();
                ColInfo[i].Name = rows[i]["COLUMN_NAME"].ToString();

                if (dbInf.DBType == "Odbc")
                {
                    ColInfo[i].Type = rows[i]["TYPE_NAME"].ToString();
                    ColInfo[i].size = System.Convert.ToInt32(rows[i][strSize].ToString());
                }
                else if (dbInf.DBType == "Access" || dbInf.DBType == "MSSQL")
                {
                    // Non-character columns have DBNull here, which ToString turns into "", so
                    // their size is recorded as 0 instead of failing in ToInt32.
                    if (rows[i][strSize].ToString() == "")
                        ColInfo[i].size = 0;
                    else
                        ColInfo[i].size = System.Convert.ToInt32(rows[i][strSize].ToString());

                    if (rows[i]["NUMERIC_PRECISION"].ToString() == "")
                        ColInfo[i].Precision = 0;
                    else
                        ColInfo[i].Precision = System.Convert.ToByte(rows[i]["NUMERIC_PRECISION"].ToString());

                    // Access reports a numeric DATA_TYPE that is mapped to a name, while SQL
                    // Server reports the type name itself, e.g. "nvarchar".
                    if (dbInf.DBType == "Access")
                        ColInfo[i].Type = AccessDataTypeMap((int)rows[i]["DATA_TYPE"]);
                    else
                        ColInfo[i].Type = rows[i]["DATA_TYPE"].ToString();
                }
                else if (dbInf.DBType == "Firebird")
                {
                    // For any DBType not handled above, only Name is set and Type stays "", so
                    // that column is never treated as text.
                    ColInfo[i].Type = rows[i]["COLUMN_DATA_TYPE"].ToString();
                    ColInfo[i].size = (int)rows[i]["COLUMN_SIZE"];
                }
            }
        }

        /// <summary>
        /// Chuyen doi bang du lieu.
        /// </summary>
        void ConvertAllTable()
        {
            try
            {
                // Only a fresh run sizes reports and sets the static table total; a resumed run
                // keeps the reports filled so far.
                if (ReportIndex == -1)
                {
                    ReportInfo.TotalTable = cvInf.TableCount;
                    reports = new ReportInfo[cvInf.TableCount];
                }

                // Example: with 5 tables, if an exception in table index 2 reaches the catch below
                // and the handler sets Accepted, the recursive call starts again at i = 3.
                for (int i = ReportIndex + 1; i < cvInf.TableCount; i++)
                {
                    ReportIndex++;

                    reports[ReportIndex] = new ReportInfo();
                    // A static counter shared by every ReportInfo, incremented once per table
                    // started.
                    ReportInfo.CurrentTable++;
                    reports[ReportIndex].TableName = cvInf.Tables(i);

                    if (this.CurrentTableStart != null)
                        CurrentTableStart(this, reports[ReportIndex]);

                    // ConvertTable returns false on Abort, on a failed load, or when the Error
                    // handler leaves Accepted false; the table is then reported with Error "Yes"
                    // and no later tables are processed.
                    if (!this.ConvertTable(cvInf.Tables(i)))
                    {
                        reports[ReportIndex].Error = "Yes";
                        reports[ReportIndex].WriteReports(ReportIndex);
                        return;
                    }

                    reports[ReportIndex].WriteReports(ReportIndex);

                    if (this.CurrentTableFinished != null)
                        CurrentTableFinished(this, reports[ReportIndex]);
                }
            }
            catch (Exception ex)
            {
                // Result false marks the whole run as failed; Accepted is reset so the run
                // continues only if an Error handler sets it back to true.
                ReportInfo.Result = false;
                ReportInfo.Accepted = false;
                if (this.Error != null)
                    Error(ex, reports[ReportIndex]);
                if (ReportInfo.Accepted)
                    this.ConvertAllTable();
            }
        }

        int nCol(int sign, string Table)
        {
            if (sign == 0)
            {
                dt.Select(this.Condition1 + this.Condition2);
            }
            else
            {
                dt.Select("TABLE_NAME='" + EscapeFilter(Table) + "'" + this.Condition2);
            }

            return 0;
        }

        bool ConvertTable(string Table)
        {
            // If HasPK reports false, each changed row is rewritten by its own UPDATE; SQL Server
            // uses named parameters and the other sources use positional "?" markers. Otherwise
            // the table goes through the DataSet and adapter path.
            if (!this.conn.HasPK<D, C, CB>("Select * From [" + EscapeName(Table) + "]"))
            {
                if (dbInf.DBType == "MSSQL")
                    return ConvertTableRowsSQLServer(Table);
                else
                    return this.ConvertTableRows(Table);
            }
            else
            {
                return this.ConvertTableHasPK(Table);
            }
        }

        bool IsKey(string type)
        {
            string[] allowKey = new string[] {
                "int16",
                "int32",
                "int64",
                "string",
                "double",
                "char",
                "datetime",
                "binary",
            };

            foreach (string t in allowKey)
            {
                if (type.ToLower().Contains(t)) return true;
            }

            return false;
        }

        DbType GetDbType(string type)
        {
            // E.g. "DateTime" becomes "datetime" and maps to DbType.DateTime; any name not in
            // dicType gives DbType.String.
            type = type.ToLower();
            if (this.dicType.ContainsKey(type))
            {
                return this.dicType[type];
            }

            return DbType.String;
        }

        /// <summary>
        /// Nhan doi dau ] trong ten bang, ten cot de dat trong ngoac vuong
        /// </summary>
        static string EscapeName(string name)
        {
            // Lets a name with a closing bracket sit inside [ ], e.g. a]b becomes [a]]b]; null
            // passes through unchanged.
            return name == null ? null : name.Replace("]", "]]");
        }

        /// <summary>
        /// Nhan doi dau nhay don trong gia tri cua bieu thuc loc
        /// </summary>
        static string EscapeFilter(string value)
        {
            // Doubling quotes keeps a value inside a quoted filter literal, e.g. it's becomes
            // it''s.
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// Loads the whole table into ds, converts its text cells in memory, then saves every
        /// modified row with a single adapter Update.
        /// </summary>
        bool ConvertTableHasPK(string Table)
        {
            string str = "";
            try
            {
                // A load failure has already raised Error; returning false makes ConvertAllTable
                // stop the run.
                if (!this.GetDataCol(Table))
                {
                    return false;
                }

                this.GetColInfo(Table);
                this.reports[ReportIndex].TableName = Table;
                // The total is the number of rows loaded, so it is known before any row is
                // converted.
                this.reports[ReportIndex].TotalRows = ds.Tables[0].Rows.Count;
                this.reports[ReportIndex].ConvertedRows = 0;
                this.reports[ReportIndex].VietDataRows = 0;

                DateTime start = DateTime.Now;


                int rCount, colCount;
                int iConverted = 0;
                bool bDataChanged = false;
                for (rCount = 0; rCount < ds.Tables[0].Rows.Count; rCount++)
                {
                    // Abort is checked before each row, so a request to stop takes effect between
                    // rows and no adapter Update is made for this table.
                    if (ReportInfo.Abort)
                    {
                        return false;
                    }

                    this.reports[ReportIndex].CurrentRow++;

                    if (this.CurrentRowStart != null)
                        this.CurrentRowStart(this, this.reports[ReportIndex]);

                    bDataChanged = false;

                    for (colCount = 0; colCount < ds.Tables[0].Columns.Count; colCount++)
                    {
                        // The test ignores case, so types such as "nvarchar", "NTEXT" or the
                        // "varchar" produced by AccessDataTypeMap all count as text.
                        if (ColInfo[colCount].Type.IndexOf("char", StringComparison.OrdinalIgnoreCase) > -1
                            || ColInfo[colCount].Type.IndexOf("text", StringComparison.OrdinalIgnoreCase) > -1)
                        {
                            str = ds.Tables[0].Rows[rCount][colCount].ToString();

                            // Only a true result writes the value back; assigning it marks the
                            // DataRow as modified, which makes ds.HasChanges true and includes the
                            // row in the Update.
                            if (this.cfont.Convert(ref str, cvInf.MaNguon, cvInf.MaDich))
                            {
                                ds.Tables[0].Rows[rCount][colCount] = str;
                                bDataChanged = true;
                            }
                        }
                    }

                    // Counts rows in which at least one cell was converted, not single cells.
                    if (bDataChanged)
                    {
                        this.reports[ReportIndex].VietDataRows++;
                    }

                    if (this.CurrentRowFinished != null)
                        this.CurrentRowFinished(this, this.reports[ReportIndex]);
                }

                // With no modified rows, no Update is made and ConvertedRows stays 0.
                if (ds.HasChanges())
                {
                    try
                    {
                        if (this.Updating != null)
                            this.Updating(this, this.reports[ReportIndex]);
                        // Update returns the number of rows written, which becomes the table's
                        // ConvertedRows.
                        iConverted = ((DbDataAdapter)this.da).Update(ds, Table);
                        this.reports[ReportIndex].ConvertedRows = iConverted;
                        if (this.Updated != null)
                            this.Updated(this, this.reports[ReportIndex]);
                    }
                    catch (Exception ex)
                    {
                        ReportInfo.Result = false;
                        ReportInfo.Accepted = false;
                        if (this.Error != null)
                            this.Error(ex, this.reports[ReportIndex]);
                        // Returning Accepted lets the Error handler decide whether ConvertAllTable
                        // moves on to the next table.
                        return ReportInfo.Accepted;
                    }
                }

                TimeSpan total = DateTime.Now.Subtract(start);
                // The time covers conversion and saving only; loading the table happened before
                // start was taken.
                this.reports[this.ReportIndex].TimeConvert = total.TotalSeconds;
                return true;
            }
            catch (Exception ex)
            {
                ReportInfo.Result = false;
                ReportInfo.Accepted = false;
                if (this.Error != null)
                    this.Error(ex, this.reports[ReportIndex]);
                return ReportInfo.Accepted;
            }
        }

        bool GetDataCol(string Table)
        {
            try
            {
                // Reset removes the previous table and its schema, so the Fill below creates
                // Tables[0] afresh for this table.
                this.ds.Reset();
                // BuiltDa replaces da through the out parameter; on false the table is skipped as
                // failed without raising Error here.
                if (!this.conn.BuiltDa<D, C, CB>(out this.da, "Select * From [" + EscapeName(Table) + "]", Table))
                    return false;
                ((DbDataAdapter)this.da).Fill(ds, Table);
                return true;
            }
            catch (Exception ex)
            {
                if (this.Error != null)
                    this.Error(ex, this.reports[ReportIndex]);
                return false;
            }
        }

        /// <summary>
        /// Releases the DataSet and the adapter currently held in da.
        /// </summary>
        public void Dispose()
        {
            ds.Dispose();
            this.da.Dispose();
        }


        bool IsValidConvertedCode()
        {
            if (dbInf.DBType == "ODBC")
            {
                Msg.show("Phiên bản miễn phí không sử dụng cho kết nối ODBC");
                return false;
            }

            Dictionary<string, FontIndex> fonts = new Dictionary<string, FontIndex>();
            fonts.Add("Vietware X", FontIndex.Vietware_X);
            fonts.Add("Vietware F", FontIndex.Vietware_F);
            fonts.Add("VISCII", FontIndex.VISCII);
            fonts.Add("VPS", FontIndex.VPS);
            fonts.Add("BKHCM2", FontIndex.BKHCM2);
            fonts.Add("BKHCM1", FontIndex.BKHCM1);
            fonts.Add("NCR Hex", FontIndex.NCR);
            fonts.Add("Unicode C string", FontIndex.TCVN3);

            foreach (KeyValuePair<string, FontIndex> v in fonts)
            {
                if (v.Value == cvInf.MaNguon)
                {
                    Msg.show("Phiên bản miễn phí không cho phép làm việc với mã " + v.Key);
                    return false;
                }

                if (v.Value == cvInf.MaDich)
                {
                    Msg.show("Phiên bản miễn phí không cho phép làm việc với mã " + v.Key);
                    return false;
                }
            }
            
            return true;
        }

        /// <summary>
        /// Thuc hien chuyen doi cac bang
        /// </summary>
        public void Convert()
        {
            try
            {
                // Static report fields are shared, so the header describes the database of the
                // instance that runs last.
                ReportInfo.Database = dbInf.GetDbName();
                ReportInfo.DataSource = dbInf.DBType;
                ReportInfo.WriteReportHeader();

                // Resetting to -1 makes ConvertAllTable allocate a fresh reports array for this
                // run.
                this.ReportIndex = -1;

                // When the source cannot be reached, Error gets a new empty ReportInfo, because no
                // table report exists yet.
                if (!this.conn.isConnect())
                {
                    if (Error != null)
                        Error(new Exception("Có lỗi khi kết nối dữ liệu nguồn"), new ReportInfo());
                    return;
                }

                // The case setting must be copied to the converter before any table is processed.
                this.cfont.CharCase = this.cvInf.CharCase;
                int i;
                DateTime start = DateTime.Now;
                ConvertAllTable();
                for (i = 0; i < reports.Length; i++)
                {
                    // Entries stay null for tables that were never started because the run stopped
                    // early.
                    if (reports[i] == null) continue;
                    ReportInfo.TotalRowsAllTable += reports[i].TotalRows;
                    ReportInfo.TotalConvertedRows += reports[i].ConvertedRows;
                    ReportInfo.TotalVietnameseRows += reports[i].VietDataRows;
                }
                TimeSpan total = DateTime.Now.Subtract(start);
                double dTotal = total.TotalSeconds;
                // EndReports receives true when any step set Result to false.
                if (ReportInfo.Result)
                {
                    ReportInfo.EndReports(false, dTotal);
                }
                else
                {
                    ReportInfo.EndReports(true, dTotal);
                }

                ReportInfo.TotalTime = dTotal;
                conn.CloseConnect();
                if (this.Finished != null)
                    Finished(this, reports[ReportIndex]);
            }
            catch
            {
            }
        }

        /// <summary>
        /// Chuyển đổi bảng tên Table
        /// </summary>
        /// <param name="Table"></param>
        /// <returns>
        /// Nếu thành công trả về true, ngược lại là false
        /// </returns>
        public bool ConvertTableRows(string Table)
        {
            // Reads the rows with a reader on comACC and sends the UPDATEs through comSQL on
            // conn.Connection; each UPDATE finds its row by matching the old values of its other
            // columns.
            string Data = "";

            int Cols, Rows;
            int RowAffected;

            C comSQL;
            C comACC;

            comSQL = new C();
            comACC = new C();

            string SQL;
            string strWhere;
            int nRC = 0;
            bool IsColChanged = false;
            DbDataReader reader;

            try
            {
                GetColInfo(Table);

                comSQL.Connection = conn.Connection;

                if (dbInf.DBType.Equals("Access"))
                {
                    comACC.Connection = conn.Connection;
                }
                else
                {
                    // For sources other than Access, the reader runs on a second connection opened
                    // from CConnect<T>.SQL_CONN, so the UPDATEs on conn.Connection are not sent
                    // over the connection the open reader is using.
                    comACC.Connection = new T();
                    comACC.Connection.ConnectionString = CConnect<T>.SQL_CONN;
                    comACC.Connection.Open();
                }

                comACC.CommandText = "Select count(*) From [" + EscapeName(Table) + "]";
                // The count is used only for progress reporting, as TotalRows.
                int nRows = System.Convert.ToInt32(comACC.ExecuteScalar());

                reports[ReportIndex].TableName = Table;
                reports[ReportIndex].TotalRows = nRows;
                reports[ReportIndex].ConvertedRows = 0;
                reports[ReportIndex].VietDataRows = 0;

                comACC.CommandText = "Select * From [" + EscapeName(Table) + "]";

                reader = comACC.ExecuteReader();

                DateTime start = DateTime.Now;

                if (reader.HasRows)
                {
                    // Rows becomes the zero-based index of the current row and is the number
                    // written into ErrorRowsNumber.
                    Rows = -1;
                    while (reader.Read())
                    {
                        if (ReportInfo.Abort)
                        {
                            return false;
                        }

                        Rows++;

                        // Parameters are rebuilt for every row because the set of changed columns
                        // and the matching values differ from row to row.
                        comSQL.Parameters.Clear();

                        SQL = "UPDATE [" + EscapeName(Table) + "] SET ";
                        strWhere = " WHERE ";

                        IsColChanged = false;
                        nRC = 0;

                        this.reports[ReportIndex].CurrentRow++;

                        if (CurrentRowStart != null)
                            CurrentRowStart(this, this.reports[ReportIndex]);

                        for (Cols = 0; Cols < reader.FieldCount; Cols++)
                        {
                            string name = ColInfo[Cols].Type.ToLower();
                            if (name.Contains("text") || name.Contains("char"))
                            {
                                try
                                {
                                    // A column whose value cannot be read is left out of the SET
                                    // list.
                                    Data = reader[Cols].ToString();
                                }
                                catch
                                {
                                    continue;
                                }
                                if (cfont.Convert(ref Data, cvInf.MaNguon, cvInf.MaDich))
                                {
                                    // The "?" markers are bound by position, so the parameters are
                                    // added in the same order as the markers: all SET values
                                    // first, then all WHERE values.
                                    SQL += "[" + EscapeName(ColInfo[Cols].Name) + "] = ?, ";

                                    PR parm = new PR();
                                    parm.Value = Data;
                                    // nRC carries on into the WHERE loop, so names run p0, p1, …
                                    // across the whole statement.
                                    parm.ParameterName = "p" + nRC.ToString();
                                    parm.SourceColumn = ColInfo[Cols].Name;
                                    // The size follows the converted value, so it is written whole.
                                    parm.Size = Data.Length;
                                    parm.DbType = GetDbType(reader.GetFieldType(Cols).Name);
                                    parm.SourceVersion = System.Data.DataRowVersion.Original;
                                    parm.SourceColumnNullMapping = true;

                                    comSQL.Parameters.Add(parm);
                                    nRC++;

                                    IsColChanged = true;
                                }
                            }
                        }

                        // Only rows with at least one converted column get an UPDATE.
                        if (IsColChanged)
                        {
                            // E.g. for row (Id=5, Name='x') where Name converts to 'y', this loop
                            // adds ([Id] = ?) AND ([Name] = ?) with values 5 and 'x', the original
                            // values.
                            for (Cols = 0; Cols < reader.FieldCount; Cols++)
                            {
                                try
                                {
                                    if (reader[Cols] == null)
                                        continue;
                                }
                                catch
                                {
                                    continue;
                                }

                                PR parm = new PR();
                                parm.SourceColumn = ColInfo[Cols].Name;

                                string name = ColInfo[Cols].Type.ToLower();
                                // Null and empty values, and blob or ntext columns, are left out
                                // of the match; plain char and varchar columns stay in with their
                                // unconverted values.
                                if (!reader.IsDBNull(Cols)
                                    && reader[Cols].ToString() != ""
                                    && parm.Size <= 64
                                    && !name.Contains("blob")
                                    && !name.Contains("ntext"))
                                {
                                    parm.ParameterName = "p" + nRC.ToString();
                                    parm.DbType = GetDbType(reader.GetFieldType(Cols).Name);
                                    parm.SourceVersion = System.Data.DataRowVersion.Original;
                                    parm.SourceColumnNullMapping = true;
                                    parm.Value = reader[Cols];

                                    strWhere += "([" + EscapeName(ColInfo[Cols].Name) + "] = ?) AND ";

                                    comSQL.Parameters.Add(parm);
                                    nRC++;
                                }
                            }

                            // Trims the trailing ", " and " AND ": "UPDATE [T] SET [Name] = ?, "
                            // becomes "UPDATE [T] SET [Name] = ?", and " WHERE ([Id] = ?) AND
                            // ([Name] = ?) AND " becomes " WHERE ([Id] = ?) AND ([Name] = ?)".
                            SQL = SQL.Substring(0, SQL.Length - 2);
                            strWhere = strWhere.Substring(0, strWhere.Length - 5);
                            SQL += strWhere;

                            comSQL.CommandText = SQL;

                            RowAffected = comSQL.ExecuteNonQuery();

                            // When no row matched the WHERE clause, the row's index is appended,
                            // e.g. ", 7", and the row is not counted as converted.
                            if (RowAffected > 0)
                            {
                                this.reports[ReportIndex].ConvertedRows++;
                            }
                            else
                            {
                                reports[ReportIndex].ErrorRowsNumber += ", " + Rows.ToString();
                            }

                            // Counted whenever conversion changed something, whether or not the
                            // UPDATE matched a row.
                            this.reports[ReportIndex].VietDataRows++;
                        }

                        if (CurrentRowFinished != null)
                            CurrentRowFinished(this, this.reports[ReportIndex]);
                    }
                }
                reader.Close();

                // Only the second connection opened for the reader is closed; conn.Connection
                // stays open for the next table.
                if (!dbInf.DBType.Equals("Access"))
                {
                    comACC.Connection.Close();
                }
                comSQL.Dispose();
                comACC.Dispose();

                DateTime end = DateTime.Now;
                TimeSpan total = end.Subtract(start);
                // The time starts after the count query, when the reader is opened.
                reports[ReportIndex].TimeConvert = total.TotalSeconds;

                return true;
            }
            catch (Exception ex)
            {
                ReportInfo.Result = false;
                ReportInfo.Accepted = false;

                if (Error != null)
                    Error(ex, this.reports[ReportIndex]);

                // Returning Accepted lets the Error handler decide whether ConvertAllTable goes on
                // to the next table.
                return ReportInfo.Accepted;
            }
        }



        /// <summary>
        /// Chuyển đổi bảng tên Table trong SQL Server
        /// </summary>
        /// <param name="Table"></param>
        /// <returns>
        /// Nếu thành công trả về true, ngược lại là false
        /// </returns>
        public bool ConvertTableRowsSQLServer(string Table)
        {
            string Data = "";

            int Cols, Rows;
            int RowAffected;

            StringBuilder SQL = null;
            StringBuilder strWhere = null;

            C comSQL;
            C comCMD;

            comSQL = new C();
            comCMD = new C();

            int nRC = 0;
            bool IsColChanged = false;
            DbDataReader reader;

            try
            {
                GetColInfo(Table);

                comSQL.Connection = conn.Connection;

                // The reader gets a second connection opened with the same connection string, so
                // the UPDATEs on conn.Connection do not run on the connection held by the reader.
                comCMD.Connection = new T();
                comCMD.Connection.ConnectionString = conn.Connection.ConnectionString;
                comCMD.Connection.Open();

                comCMD.CommandText = string.Format("Select count(*) From [{0}]", EscapeName(Table));
                int nRows = (int)comCMD.ExecuteScalar();

                reports[ReportIndex].TableName = Table;
                reports[ReportIndex].TotalRows = nRows;
                reports[ReportIndex].ConvertedRows = 0;
                reports[ReportIndex].VietDataRows = 0;

                comCMD.CommandText = string.Format("Select * From [{0}]", EscapeName(Table));

                reader = comCMD.ExecuteReader();

                DateTime start = DateTime.Now;


                if (reader.HasRows)
                {
                    Rows = -1;
                    while (reader.Read())
                    {
                        if (ReportInfo.Abort)
                        {
                            return false;
                        }

                        Rows++;

                        comSQL.Parameters.Clear();

                        SQL = new StringBuilder();
                        strWhere = new StringBuilder();

                        SQL.Append(string.Format("UPDATE [{0}] SET ", EscapeName(Table)));
                        strWhere.Append(" WHERE ");

                        IsColChanged = false;
                        nRC = 0;

                        this.reports[ReportIndex].CurrentRow++;

                        if (CurrentRowStart != null)
                            CurrentRowStart(this, this.reports[ReportIndex]);

                        for (Cols = 0; Cols < reader.FieldCount; Cols++)
                        {
                            if (ColInfo[Cols].Type.IndexOf("char", StringComparison.OrdinalIgnoreCase) > -1
                                || ColInfo[Cols].Type.IndexOf("text", StringComparison.OrdinalIgnoreCase) > -1)
                            {
                                Data = reader[Cols].ToString();
                                if (cfont.Convert(ref Data, cvInf.MaNguon, cvInf.MaDich))
                                {
                                    PR parm = new PR();
                                    parm.Value = Data;
                                    // SET parameters are named after their column, so each
                                    // converted column gets its own name in the statement.
                                    parm.ParameterName = string.Format("@New_{0}", ColInfo[Cols].Name);
                                    parm.SourceColumn = ColInfo[Cols].Name;
                                    parm.SourceVersion = System.Data.DataRowVersion.Original;
                                    parm.SourceColumnNullMapping = true;
                                    parm.DbType = GetDbType(reader.GetFieldType(Cols).Name);
                                    parm.Size = Data.Length;

                                    SQL.Append("[");
                                    SQL.Append(EscapeName(ColInfo[Cols].Name));
                                    SQL.Append("] = ");
                                    SQL.Append(parm.ParameterName);
                                    // The " , " separator leaves "… = @New_Name , " after the last
                                    // column; removing two characters later drops ", " and keeps
                                    // the space.
                                    SQL.Append(" , ");

                                    comSQL.Parameters.Add(parm);
                                    nRC++;

                                    IsColChanged = true;
                                }
                            }
                        }

                        if (IsColChanged)
                        {
                            for (Cols = 0; Cols < reader.FieldCount; Cols++)
                            {
                                PR parm = new PR();
                                parm.SourceColumn = ColInfo[Cols].Name;

                                // Excludes blob columns and every type containing "text" (text and
                                // ntext), but keeps char and varchar columns, which match on their
                                // original, unconverted values.
                                if (!reader.IsDBNull(Cols)
                                    && !string.IsNullOrEmpty(reader[Cols].ToString())
                                    && parm.Size <= 64
                                    && ColInfo[Cols].Type.IndexOf("blob", StringComparison.OrdinalIgnoreCase) < 0
                                    && ColInfo[Cols].Type.IndexOf("text", StringComparison.OrdinalIgnoreCase) < 0)
                                {
                                    parm.ParameterName = string.Format("@p{0}", nRC.ToString());
                                    parm.DbType = GetDbType(reader.GetFieldType(Cols).Name);
                                    // Size comes from the schema, so it is 0 for columns whose
                                    // schema gave no character length.
                                    parm.Size = ColInfo[Cols].size;
                                    parm.SourceVersion = System.Data.DataRowVersion.Original;
                                    parm.SourceColumnNullMapping = true;
                                    parm.Value = reader[Cols];

                                    strWhere.Append("([");
                                    strWhere.Append(EscapeName(ColInfo[Cols].Name));
                                    strWhere.Append("] = ");
                                    strWhere.Append(parm.ParameterName);
                                    strWhere.Append(") AND ");

                                    comSQL.Parameters.Add(parm);
                                    nRC++;
                                }
                            }

                            int len = SQL.Length;
                            // Drops the trailing ", " from the SET list; the five characters
                            // removed from strWhere are its trailing " AND ".
                            SQL.Remove(len - 2, 2);

                            len = strWhere.Length;
                            strWhere = strWhere.Remove(len - 5, 5);
                            SQL.Append(strWhere);

                            comSQL.CommandText = SQL.ToString();

                            RowAffected = comSQL.ExecuteNonQuery();

                            if (RowAffected > 0)
                            {
                                this.reports[ReportIndex].ConvertedRows++;
                            }
                            else
                            {
                                // When no row matched, the row's zero-based index is appended,
                                // e.g. ", 12".
                                reports[ReportIndex].ErrorRowsNumber += ", " + Rows.ToString();
                            }

                            this.reports[ReportIndex].VietDataRows++;
                        }

                        if (CurrentRowFinished != null)
                            CurrentRowFinished(this, this.reports[ReportIndex]);
                    }
                }
                reader.Close();

                // Closes only the reader's own connection; conn.Connection stays open.
                comCMD.Connection.Close();
                comSQL.Dispose();
                comCMD.Dispose();

                DateTime end = DateTime.Now;

                TimeSpan total = end.Subtract(start);
                reports[ReportIndex].TimeConvert = total.TotalSeconds;

                return true;
            }
            catch (Exception ex)
            {
                ReportInfo.Result = false;
                ReportInfo.Accepted = false;

                if (Error != null)
                    Error(ex, this.reports[ReportIndex]);


                return ReportInfo.Accepted;
            }
        }

        

        /// <summary>
        /// Lay toan bo Schema CSDL de phuc vu cho viec chuyen doi
        /// </summary>
        /// <param name="schemaTable"></param>
        /// <returns>True neu khong co loi, False neu co loi</returns>
        public bool GetSqlSchema(ref DataTable schemaTable)
        {
            try
            {
                if (!conn.isConnect()) return false;
                // The table is returned through the ref parameter; GetColInfo reads the schema
                // captured from dbInf.Schema in Init, not this table.
                schemaTable = conn.Connection.GetSchema("Columns", new string[0]);
                dbInf.DataSource = conn.Connection.DataSource;
                conn.CloseConnect();
                return true;
            }
            catch (Exception ex)
            {
                // Failures are shown to the user and reported to the caller as false.
                Msg.show(ex.Message);
            }
            return false;
        }

        /// <summary>
        /// Lay ten bang view
        /// </summary>
        /// <returns></returns>
        public DataTable GetSqlView()
        {
            try
            {
                conn.Connect();
                // The fourth restriction of the "TABLES" collection filters by table type, so only
                // views are listed.
                DataTable table = conn.Connection.GetSchema("TABLES", new string[] { null, null, null, "VIEW" });
                return table;
            }
            catch
            {
            }
            // Any failure yields an empty table, not null.
            return new DataTable();
        }

        /// <summary>
        /// Lay du lieu the hien cua bang
        /// </summary>
        /// <param name="Table"></param>
        /// <returns></returns>
        public DataTable GetDataTable(string Table)
        {
            // Returns null when the connection fails, and an empty or filled table otherwise.
            if (!conn.isConnect())
                return null;

            // This local dt hides the field dt, which holds the schema, so the schema is not
            // touched.
            DataTable dt = new DataTable();

            // Replaces the class adapter da, so a later Dispose releases this one.
            da = new D();
            if (da.SelectCommand == null)
                da.SelectCommand = new C();
            da.SelectCommand.CommandText = "Select * From [" + EscapeName(Table) + "]";
            da.SelectCommand.Connection = conn.Connection;
            da.Fill(dt);

            // The connection is closed after every read, so each call connects again through
            // isConnect.
            conn.CloseConnect();

            return dt;
        }
    }
}
