/*
 * Converts Vietnamese text between character encodings, either in the clipboard or in the text
 * columns of a database, from one Windows Forms window. Connecting runs the frmConnect dialog,
 * sets the static filters dieukien1 and dieukien2 for the database type, and then LoadTableList
 * builds a tree of server, database, tables and columns through a generic CConvertDB over the
 * matching ADO.NET provider. Starting a run copies the combo boxes and case options into a
 * ConvertInfo, collects table names from the tree or the selected list, and runs
 * CConvertDB.Convert on a worker thread. The worker's events come back through Invoke to drive two
 * progress bars. When the run finishes, StopConvert restores the controls and resets both the
 * form's progress state and ReportInfo.
 */
using System;
using System.Collections.Generic;
using System.Threading;
using System.Windows.Forms;
using ConvertDB.Common;
using ConvertDB.ConvertFactory;
using ConvertDB.vnConvert;
using System.Data.Odbc;
using System.Data.SqlClient;
using System.Data.OleDb;
using System.Data;
using System.Data.Common;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Data.OracleClient;
using System.ComponentModel;

namespace ConvertDB.VietFontConverter

{

/// <summary>
/// The form keeps the connection details in dbInfo and the conversion settings in cvInfo, and hands
/// both to every CConvertDB it creates. Both must therefore be set before LoadTableList or
/// ConvertDatabase runs.
/// </summary>
public class frmMain : Form{
	
		#region Contant declarations
		/// <summary>
		/// These display names are the combo box items and also the keys of dicCode and
		/// dicRegistedCode. GetIntCode and GetStringCode match on the exact strings, so changing a
		/// text changes the lookups too.
		/// </summary>
		const string STR_NCR="NCR Decimal";
		const string STR_UTF="UTF-8";
		const string STR_TCV="TCVN3 (ABC)";
		const string STR_VNI="VNI-Windows";
		const string STR_UNI="Unicode";
		const string STR_UTH="Unicode tổ hợp";
		const string STR_CP1258="Windows CP 1258";
		const string STR_VIQ="";
		const string STR_VWF="Vietware F";
		const string STR_VWX="Vietware X";
		const string STR_VISCII="VISCII";
		const string STR_VPS="VPS";
		const string STR_BKHCM2="BKHCM2";
		const string STR_BKHCM1="BKHCM1";
		const string STR_NCRHex="NCR Hex";
		const string STR_CString="Unicode C string";		
		const string STR_NOSIGN="Tiếng Việt không dấu";
		#endregion
		
		#region Variables declarations
		/// <summary>
		/// ConnectDB replaces this on each connection, and chkClipboard_Click replaces it when
		/// clipboard mode is switched on. It is null until one of them has run.
		/// </summary>
		ConvertInfo cvInfo;
		/// <summary>
		/// The connection dialog gets a back reference through main. Its Tag is read after
		/// ShowDialog to tell a cancel from a request to connect.
		/// </summary>
		private frmConnect frm;
		/// <summary>
		/// Holds the name of the table node picked last in the tree, or the sentinel 0123key after
		/// a click on the server or database node. The context menu handlers use it to choose
		/// between one table and all tables.
		/// </summary>
		private string NodeSelected = "";
		/// <summary>
		/// DBType, DBName, Server, User, DataSource and Driver are read after the connect dialog
		/// closes. Schema is filled in place by GetSqlSchema and later filtered for the tree and
		/// the schema window.
		/// </summary>
		public DBInfo dbInfo = new DBInfo();
		/// <summary>
		/// dieukien1 filters the schema table through DataTable.Select and DataView.RowFilter;
		/// btnConnect_Click replaces it for each database type.
		/// </summary>
		public static string dieukien1 = "(TABLE_NAME Not Like 'dtproperties' AND TABLE_NAME NOT LIKE 'Sys%') ";
		/// <summary>
		/// Passed to CConvertDB as Condition2; btnConnect_Click replaces it together with
		/// dieukien1.
		/// </summary>
		public static string dieukien2 = " AND (DATA_TYPE LIKE '%varchar' OR DATA_TYPE LIKE '%TEXT')";
		private static Mutex mut = new Mutex();	

		/// <summary>
		/// These progress counters belong to the form, and ResetProgressValue zeroes them. The
		/// progress bars read the counters on ReportInfo, not these.
		/// </summary>
		public static int CurrentRow = 0;
		public static int TotalRows = 0;
		public static int CurrentTable = 0;
		public static int TotalTable = 0;
		public static string TableName = "";
		public static int ReportsState = 0;
		public static int ConvertComplete = 0;

		/// <summary>
		/// These delegates let worker-thread callbacks re-enter the same method on the UI thread
		/// through Invoke.
		/// </summary>
		private delegate void ResetValueCallback();
		private delegate void SetEnableCallback(bool value);
		private delegate void UpdateCallback(object sender, ReportInfo e);
		private delegate void StopConvertCallback();
		private delegate void SetReportCallback(ReportInfo info);
		/// <summary>
		/// The worker that runs CConvertDB.Convert. Pause, resume and stop act on it by checking
		/// its ThreadState. It stays null until the first database run starts.
		/// </summary>
		Thread ConvertThread;
		
		/// <summary>
		/// 16 Mã tiếng việt 
		/// </summary>
		Dictionary<string, FontIndex> dicCode; 
		Dictionary<string, FontIndex> dicRegistedCode;
		#endregion
		
		private System.ComponentModel.IContainer components;
        
        #region Windows form component declarations
		/// <summary>
		/// cbSrc and cbDest hold the same encodings in the same order, except the final
		/// no-diacritics entry, which only cbDest keeps. btnSwap_Click and GetComboIndex depend on
		/// the shared indexes.
		/// </summary>
		private System.Windows.Forms.ComboBox cbSrc;
		private System.Windows.Forms.ComboBox cbDest;
		private System.Windows.Forms.Label label5;
		private System.Windows.Forms.Label label6;
		private System.Windows.Forms.GroupBox groupBox2;
		private System.Windows.Forms.CheckBox chkRecognize;
		private System.Windows.Forms.GroupBox groupBox3;
		private System.Windows.Forms.Button btnSwap;
		private System.Windows.Forms.CheckBox chkClipboard;
		public System.Windows.Forms.TreeView trvDataSource;
		public System.Windows.Forms.ImageList imageList1;
		private System.Windows.Forms.ListView lvSelTbl;
		private System.Windows.Forms.Button btnAdd;
		private System.Windows.Forms.Button btnRemove;
		private System.Windows.Forms.Label label1;
		private System.Windows.Forms.Label label2;
		private System.Windows.Forms.ColumnHeader columnHeader1;
		private System.Windows.Forms.Button btnClearList;
		private System.Windows.Forms.RadioButton radioSome;
		private System.Windows.Forms.RadioButton radioAll;
		private System.Windows.Forms.StatusStrip statusStrip1;
		private System.Windows.Forms.ToolStrip toolStrip1;
		private System.Windows.Forms.ToolStripButton TSConnect;
		private System.Windows.Forms.ToolStripButton TSRun;
		private System.Windows.Forms.MenuStrip menuStrip1;
		private System.Windows.Forms.ToolStripMenuItem databaseToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem ConnectiDatabaseToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem exitToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem convertingToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem ToolStripMenuItemBegin;
		private System.Windows.Forms.ToolStripMenuItem helpToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem HelpContentToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem AboutToolStripMenuItem;
		private System.Windows.Forms.ToolStripSeparator toolStripSeparator1;
		private System.Windows.Forms.ToolStripMenuItem websiteToolStripMenuItem;
		private System.Windows.Forms.ToolStripStatusLabel toolStripStatusLabel1;
		private System.Windows.Forms.ToolStripStatusLabel toolStripStatusLabel2;
		private System.Windows.Forms.ToolStripSeparator toolStripSeparator2;
		
		private System.Windows.Forms.ContextMenuStrip contextMenuStrip1;
		private System.Windows.Forms.ToolStripMenuItem convertFontToolStripMenuItem;
		private System.Windows.Forms.ToolStripSeparator toolStripSeparator3;
		private System.Windows.Forms.ToolStripMenuItem toolStripMenuItem1;
		private System.Windows.Forms.ToolStripMenuItem removeToolStripMenuItem;
		private System.Windows.Forms.ToolStripSeparator toolStripSeparator4;
		/// <summary>
		/// progConv tracks rows within the current table and progTotal tracks tables. Both start
		/// with Maximum 0 from the designer, which SetTableRowProgress uses as its signal to load
		/// the table total.
		/// </summary>
		private System.Windows.Forms.ProgressBar progConv;
		private System.Windows.Forms.Timer timer1;
		private System.Windows.Forms.Label lbProgress;
		private System.Windows.Forms.Label lbProgressTable;
		private System.Windows.Forms.ProgressBar progTotal;
		private System.Windows.Forms.Timer timer2;
		private System.Windows.Forms.ToolStripMenuItem toolStripMenuItem2;
		private System.Windows.Forms.ToolStripMenuItem showDataToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem removeFromListToolStripMenuItem;
		private System.Windows.Forms.ToolStripMenuItem toolStripMenuItem3;
		private System.Windows.Forms.GroupBox groupBox1;
		/// <summary>
		/// EnableControl(false) enables TSPause and TSStop when a run starts, and
		/// EnableControl(true) disables them when it ends. btnBegin_Click treats an enabled TSStop
		/// as a run in progress.
		/// </summary>
		private System.Windows.Forms.ToolStripButton TSPause;
		private System.Windows.Forms.ToolStripButton TSStop;
		private System.Windows.Forms.ToolStripSeparator toolStripSplitButton1;
		private System.Windows.Forms.ToolStripButton toolStripButton1;
		private System.Windows.Forms.ToolStripButton toolStripButton2;
		private System.Windows.Forms.ToolStripButton toolStripButton3;
        private System.Windows.Forms.ToolStripButton toolStripShowData;
        private System.Windows.Forms.ToolStripButton toolStripDelete;
        private System.Windows.Forms.ToolStripSeparator toolStripSeparator5;
        /// <summary>
        /// GetFontConvert turns the four case options into cvInfo.CharCase. rdNormal is the
        /// designer default and also the fallback when none of the other three is checked.
        /// </summary>
        private RadioButton rdLowerCase;
        private RadioButton rdUpperCase;
        private RadioButton rdNormal;
        private RadioButton rdUpperFirstChar;
		private ToolStripMenuItem RegisttoolStripMenuItem;
		private ToolStripSeparator toolStripMenuItem5;
		private ToolStripMenuItem toolStripMenuItem_CheckNewVersion;
		private Button btn_Begin;
		#endregion

		
		/// <summary>
		/// InitializeComponent must run first because every control field is null until it does.
		/// LoadDicCode must then run before the loop reads dicCode.
		/// </summary>
		public frmMain()
		{
			this.InitializeComponent();
			
			LoadDicCode();
			// The designer's items are discarded, so both lists come only from dicCode.
			cbSrc.Items.Clear();
			cbDest.Items.Clear();
			foreach(KeyValuePair<string, FontIndex> k in dicCode)
			{
				cbSrc.Items.Add(k.Key);
				cbDest.Items.Add(k.Key);
			}
			// The last entry added in LoadDicCode is the no-diacritics target. Dropping the last
			// item leaves cbSrc one item shorter than cbDest, so that encoding can only be a
			// destination. The other indexes still line up between the two lists.
			cbSrc.Items.RemoveAt(cbSrc.Items.Count-1);
		}
		
		/// <summary>
		/// Builds the name-to-FontIndex map behind every combo lookup, plus the smaller set that
		/// IsValidConvertedCode refuses. Dictionary.Add throws on a duplicate key, so each display
		/// name may appear once in each dictionary.
		/// </summary>
		private void LoadDicCode(){
			// Insertion order here sets the order of both combo boxes. STR_NOSIGN must stay last
			// for the constructor's RemoveAt.
			dicCode = new Dictionary<string, FontIndex>();
			dicCode.Add(STR_UNI, FontIndex.UNI);
			dicCode.Add(STR_VNI, FontIndex.VNI);
			dicCode.Add(STR_TCV, FontIndex.TCV);
			dicCode.Add(STR_UTH, FontIndex.UTH);
			dicCode.Add(STR_UTF, FontIndex.UTF);
			dicCode.Add(STR_NCR, FontIndex.NCR);
			dicCode.Add(STR_CP1258, FontIndex.CP1258);
			
			dicCode.Add(STR_VWX, FontIndex.VWX);
			dicCode.Add(STR_VWF, FontIndex.VWF);
			dicCode.Add(STR_VISCII, FontIndex.VISCII);
			dicCode.Add(STR_VPS, FontIndex.VPS);
			dicCode.Add(STR_BKHCM2, FontIndex.BKHCM2);
			dicCode.Add(STR_BKHCM1, FontIndex.BKHCM1);
			dicCode.Add(STR_NCRHex, FontIndex.NCRHex);
			dicCode.Add(STR_CString, FontIndex.UNIC);
			dicCode.Add(STR_NOSIGN, FontIndex.SIGN);
			
			// IsValidConvertedCode refuses the encodings listed here, whether as source or
			// destination.
			dicRegistedCode=new Dictionary<string, FontIndex>();
			dicRegistedCode.Add(STR_VWX, FontIndex.VWX);
			dicRegistedCode.Add(STR_VWF, FontIndex.VWF);
			dicRegistedCode.Add(STR_VISCII, FontIndex.VISCII);
			dicRegistedCode.Add(STR_VPS, FontIndex.VPS);
			dicRegistedCode.Add(STR_BKHCM2, FontIndex.BKHCM2);
			dicRegistedCode.Add(STR_BKHCM1, FontIndex.BKHCM1);
			dicRegistedCode.Add(STR_NCRHex, FontIndex.NCRHex);
			dicRegistedCode.Add(STR_CString, FontIndex.UNIC);
		}
		/// <summary>
		/// Linear scan of the view list for an exact, case-sensitive name match.
		/// </summary>
		private bool IsView(DataTable tb, string tblName)
		{
			// Runs once per schema row in LoadTableList, so the work grows with the number of
			// schema rows times the number of views.
			for (int j = 0;j<tb.Rows.Count;j++)
			{
				if(tb.Rows[j]["TABLE_NAME"].ToString() == tblName)
					return true;
			}
			return false;
		}
		#region Load Table List
		/// <summary>
		/// Generic over the provider types so that one method serves every database; ConnectDB
		/// picks the type arguments. It returns true only when the filtered schema has at least one
		/// row, and a false return makes btnConnect_Click show the connect dialog again. Rebuilding
		/// the tree and list drops any tables chosen against the previous database.
		/// </summary>
		private bool LoadTableList<T, D, C, CB, PR>() 
			where T : DbConnection, new()
			where D : DbDataAdapter, new()
			where C : DbCommand, new()
			where CB : DbCommandBuilder, new()
			where PR : DbParameter, new()
		{
			
			
            CConvertDB<T, D, C, CB, PR> cDB = new CConvertDB<T, D, C, CB, PR>(dbInfo, cvInfo);
			try
			{
				// Get SQL Schema

				if (!cDB.GetSqlSchema(ref dbInfo.Schema)) return false;
				// Reaching this line means GetSqlSchema has filled dbInfo.Schema in place. Views
				// come back as a separate table for IsView. The tree and list are cleared only
				// after that, so a failed schema read leaves the previous tree on screen.
				DataTable tblView = cDB.GetSqlView();
				lvSelTbl.Items.Clear(); 
				trvDataSource.Nodes.Clear();

				// Sorting by table name and ordinal position keeps each table's columns together
				// and in order. That lets the loop hang every column row on the last table node
				// created.
				DataRow[] rows = dbInfo.Schema.Select(dieukien1, "TABLE_NAME, ORDINAL_POSITION ASC");

				//Add the server tree
				TreeNode tr = trvDataSource.Nodes.Add(dbInfo.DBType, dbInfo.DBType, 0, 0);
				// tn always holds the table node added most recently, and column rows attach to
				// it. The tree levels are fixed: 0 database type, 1 database name, 2 tables, 3
				// columns. The rest of the form relies on those levels and on node keys being the
				// plain names.
				TreeNode tn = new TreeNode();
				//Add the db tree
				tr = tr.Nodes.Add(dbInfo.GetDbName(), dbInfo.GetDbName(), 1, 1);
                
				int i;
				// Example: sorted rows (Customers, Id), (Customers, Name), (Orders, Id) create a
				// Customers node with two column children and then an Orders node with one. The
				// second Customers row finds the key already present and attaches to tn.
				for( i =0; i <= rows.GetUpperBound(0); i++)
				{
					// Views returned by GetSqlView are left out, so only base tables can be chosen
					// for conversion.
					if (IsView(tblView, rows[i]["TABLE_NAME"].ToString()))
					{
						continue;
					}
					// Add the table tree
					if(!tr.Nodes.ContainsKey(rows[i]["TABLE_NAME"].ToString()))
					{
						// Image index 2 is the table icon and index 3 the column icon in
						// imageList1. AddNodeToList also uses index 2 for list items.
						tn = tr.Nodes.Add(rows[i]["TABLE_NAME"].ToString(),rows[i]["TABLE_NAME"].ToString(),2,2);
					}

					// Add the column tree
					tn.Nodes.Add(rows[i]["COLUMN_NAME"].ToString(),rows[i]["COLUMN_NAME"].ToString(),3,3);
				
				}
				// Nodes[0] is the database-type node and Nodes[0].Nodes[0] the database node. Both
				// were added just above, so these indexes exist even when no table passed the
				// filter.
				trvDataSource.Nodes[0].Expand();
				if(trvDataSource.Nodes[0].Nodes[0].Nodes.Count > 0)
				{
					// The first table is selected by default, so the context menu has a target
					// right after connecting.
					trvDataSource.SelectedNode = trvDataSource.Nodes[0].Nodes[0].Nodes[0];
					NodeSelected = trvDataSource.Nodes[0].Nodes[0].Nodes[0].Name;
				}
				else
				{
					// With no tables, the root node is selected. The menu handlers reject it
					// because its level is below 2.
					trvDataSource.SelectedNode = trvDataSource.Nodes[0];
				}
				trvDataSource.Nodes[0].Nodes[0].Expand();
                
                // Only Access, MSSQL and Firebird get a description; other types show an empty
                // string.
                String str = "";
				if(dbInfo.DBType=="Access")
				{
					str = "Data Source: Microsoft Access; Database: " + dbInfo.DBName ;
				}
				else if(dbInfo.DBType=="MSSQL")
				{
					str = "Data Source: MS SQL Server; Server: " + dbInfo.Server + "; Database: " + dbInfo.DBName ;
				}
				else if(dbInfo.DBType=="Firebird")
				{
					str = "Data Source: Firebird; Server: " + dbInfo.Server + "; Database: " + dbInfo.DBName ;
				}
				// Status reads Connected even when the schema turns out empty below. The empty
				// case is reported afterwards by message.
				toolStripStatusLabel1.Text = "Connected";
				toolStripStatusLabel2.Text = str;
                

				// An empty schema is reported and returns false, which makes the connect loop show
				// the dialog again.
				if(rows.Length>0)
					return true;
				else
					Msg.show("Cơ sở dữ liệu rỗng.\nKhông có dữ liệu để làm việc.","Thông báo");
			}
			catch
			{
				// Any failure while reading the schema also returns false; cDB is still disposed
				// in finally.
				return false;
			}
			finally
			{
				cDB.Dispose();
			}
			return false;
		}
		#endregion
		
		#region Connect
		/// <summary>
		/// Shows the connection dialog until a connection loads a non-empty table list or the user
		/// cancels; only the successful path reaches Enable(true). The same frmConnect instance is
		/// reused for every retry within one click.
		/// </summary>
		private void btnConnect_Click(object sender, System.EventArgs e)
		{
			// Connect DB
			frm = new frmConnect();
			// The dialog takes this form's background image and a back reference, and becomes an
			// owned form so it stays above the main window.
			frm.BackgroundImage = this.BackgroundImage;
			frm.main = this;
			AddOwnedForm(frm);
			// Inside this do-while, every continue jumps to the ConnectDB() test, not back to the
			// dialog. Each branch only sets the filters before the connection is attempted. The
			// dialog is shown again only when ConnectDB returns false.
			do
			{
				frm.ShowDialog();			// Show connection frm
				try
				{
					// A null Tag throws in ToString and is treated like a cancel.
					if(frm.Tag.ToString()=="Cancle") return;		// check enable to connect
				}
				catch
				{
					return;
				}
				
				// Each provider's schema table names its type column differently (DATA_TYPE,
				// COLUMN_DATA_TYPE, DATATYPE, TYPE_NAME), so dieukien2 must name the column that
				// this provider returns. Otherwise the filter expression fails when CConvertDB
				// applies it.
				switch (dbInfo.DBType)
				{
					// For Access, system and temporary tables are excluded by name prefix, and
					// text columns are picked by a numeric DATA_TYPE.
					case "Access": 
						dieukien1 = "TABLE_NAME Not Like 'MSysAccess%' AND TABLE_NAME NOT LIKE '~TMPCLP%'" ;
						dieukien2 = " AND DATA_TYPE=130"; continue;

					case "MSSQL"	:	
						dieukien1 = "(TABLE_NAME Not Like 'dtproperties' AND TABLE_NAME NOT LIKE 'Sys%') " ;
						dieukien2 = " AND (DATA_TYPE LIKE '%char%' OR DATA_TYPE LIKE '%TEXT')"; continue;

					case "Odbc"	:	
                        if (dbInfo.DataSource == "ACCESS")
                        {
                            dieukien1 = "TABLE_NAME Not Like 'MSysAccess%' AND TABLE_NAME NOT LIKE '~TMPCLP%'";
                            dieukien2 = " AND DATA_TYPE<0";
                            continue;
                        }
						// An ODBC source that is not ACCESS leaves the switch here and is matched
						// by DataSource or Driver below. If neither matches, the filters keep the
						// values they already had.
						break;

                    case "Firebird":
                        dieukien1 = "TABLE_NAME Not Like 'RDB$%'";
                        dieukien2 = " AND COLUMN_DATA_TYPE LIKE '%CHAR%'";
                        continue;
						
					default:
						// The owner name goes into a DataTable filter expression, so single quotes
						// are doubled to keep it one string literal. Example: O'NEIL becomes
						// O''NEIL.
						dieukien1 = " OWNER ='" + (dbInfo.User ?? "").Replace("'", "''") + "'" ; 
						dieukien2 = " AND DATATYPE LIKE '%CHAR%'"; continue;
				}

                // This line is reached only for Odbc sources other than ACCESS. DataSource is
                // tested first, then the driver name, case-insensitively, for sqlsrv.
                if (dbInfo.DataSource == "Firebird Server")
                {
                    dieukien1 = "TABLE_NAME Not Like 'RDB$%'";
                    dieukien2 = " AND (TYPE_NAME LIKE '%char%')";
                    continue;
                }

                if (dbInfo.Driver.IndexOf("sqlsrv", StringComparison.OrdinalIgnoreCase) > -1)
                {
                    dieukien1 = "(TABLE_NAME Not Like 'dtproperties' AND TABLE_NAME NOT LIKE 'Sys%') ";
                    dieukien2 = " AND (TYPE_NAME LIKE '%char%' OR TYPE_NAME LIKE '%TEXT')";
                    continue;
                }

			}while(ConnectDB()==false);
			// Reached only after ConnectDB succeeds. A cancel returns earlier and leaves the
			// controls as they were.
			Enable(true);
		}

		/// <summary>
		/// Opens the schema window filtered by the tree's table filter only, without the
		/// column-type filter, so it lists every column of the shown tables. The form's DoubleClick
		/// and the schema menu item are both wired to it.
		/// </summary>
		private void btnShema_Click(object sender, System.EventArgs e)
		{
			DataView dv = new DataView(dbInfo.Schema);
			dv.RowFilter = dieukien1;
			frmSchema frm = new frmSchema(dv);
			frm.Show(this);
		}
		#endregion
		
		/// <summary>
		/// Returns the result of LoadTableList for the provider that matches dbInfo.DBType, or
		/// false when an Access file is missing. btnConnect_Click shows its dialog again on false.
		/// </summary>
		private bool ConnectDB()
		{
			#region Data connection
			// For Access the database name is a file path, checked before any connection attempt.
			if(dbInfo.DBType == "Access")
				if(File.Exists(dbInfo.DBName) == false)
				{
					Msg.show("Không tìm thấy tập tin bạn nhập." + 
						"\nHãy kiểm tra lại đường dẫn và tên tập tin");
					return false;
				}

			#endregion
			// Each connection starts a fresh ConvertInfo, so table choices made against the
			// previous database are dropped.
			cvInfo = new ConvertInfo();
			// The DB type marks cvInfo for database work; chkClipboard_Click creates one marked CB
			// instead.
			cvInfo.ConvType = "DB";
			switch (dbInfo.DBType)
			{
				case "MSSQL": return LoadTableList<SqlConnection, SqlDataAdapter
					, SqlCommand, SqlCommandBuilder, SqlParameter>();
				case "Odbc":
					return LoadTableList<OdbcConnection, OdbcDataAdapter
						, OdbcCommand, OdbcCommandBuilder, OdbcParameter>();
				case "Access":
					return LoadTableList<OleDbConnection, OleDbDataAdapter
						, OleDbCommand, OleDbCommandBuilder, OleDbParameter>();
				// Every DBType other than MSSQL, Odbc and Access loads its schema through the
				// Oracle provider types.
				default: return LoadTableList<OracleConnection, OracleDataAdapter
					, OracleCommand, OracleCommandBuilder, OracleParameter>();
			}
		}
		
		/// <summary>
		/// Unlocks the controls that need a loaded database, and is called here only with true
		/// after a successful connect. It sets controls directly with no Invoke check, so callers
		/// must be on the UI thread.
		/// </summary>
		private void Enable(bool e)
		{
			this.groupBox3.Enabled = e;
			this.groupBox2.Enabled = e;
			this.TSRun.Enabled = e;
			showDataToolStripMenuItem.Enabled = e;
			removeFromListToolStripMenuItem.Enabled = e;
			toolStripMenuItem3.Enabled = e;
            toolStripDelete.Enabled = e;
            toolStripShowData.Enabled = e;
		}
		
		#region Update convert code data
		/// <summary>
		/// Lay ra ma da chon tu combobox
		/// </summary>
		private FontIndex GetIntCode(ComboBox cb){
			// Lookup is by display text, so dictionary keys must equal the combo item strings.
			// Text not in dicCode gives Unknow.
			if(dicCode.ContainsKey(cb.SelectedItem.ToString()))
				return dicCode[cb.SelectedItem.ToString()];
			return FontIndex.Unknow;
		}
		
		/// <summary>
		/// Lay index cua combo theo ma font
		/// </summary>
		private int GetComboIndex(int fontIndex){
			// Maps a numeric FontIndex back to its position in cbSrc. Returns 0, the first item,
			// when nothing matches, including for the no-diacritics target that cbSrc lacks.
			foreach(KeyValuePair<string, FontIndex> k in dicCode){
				if((int)(k.Value)==fontIndex){
					// Example: the FontIndex for TCVN3 (ABC) matches the third dicCode entry, and
					// the inner scan finds that text at cbSrc index 2.
					for(int i=0;i<cbSrc.Items.Count;i++){
						if(cbSrc.Items[i].ToString()==k.Key){
							return i;
						}
					}
				}
			}
			return 0;
		}
		
		/// <summary>
		/// Lay ten font theo ma
		/// </summary>
		private string GetStringCode(FontIndex index){
			// Returns the key of the first dicCode entry whose value equals index, in the same
			// enumeration order that filled the combo boxes.
			foreach(KeyValuePair<string, FontIndex> k in dicCode){
				if(k.Value==index){
					return k.Key;
				}
			}
			// Falls back to the first source item's name when the index is not in dicCode.
			return cbSrc.Items[0].ToString();
		}
		/// <summary>
		/// Thực hiện chuyển đổi bang mã
		/// (Bang dữ liệu)
		/// </summary>
		private void BeginConvertDatabase()
		{
			#region Updated Convert Code

			// Only these four types start a conversion; any other DBType leaves without doing
			// anything.
			switch (dbInfo.DBType)
			{
				// btnBegin_Click and the context menu call this after cvInfo's table list is
				// filled. ConvertDatabase returns as soon as the worker thread has started.
				case "Access":
					ConvertDatabase<OleDbConnection, OleDbDataAdapter
						, OleDbCommand, OleDbCommandBuilder, OleDbParameter>();
					break;
				case "MSSQL":
					ConvertDatabase<SqlConnection, SqlDataAdapter
						, SqlCommand, SqlCommandBuilder, SqlParameter>();
					break;
				case "Odbc":
					ConvertDatabase<OdbcConnection, OdbcDataAdapter
						, OdbcCommand, OdbcCommandBuilder, OdbcParameter>();
					break;
				case "Oracle":
					ConvertDatabase<OracleConnection, OracleDataAdapter
						, OracleCommand, OracleCommandBuilder, OracleParameter>();
					break;
			}
			
			#endregion
		}
		
		/// <summary>
		/// Copies the current combo selections and case option into cvInfo. Both conversion paths
		/// call it first, so cvInfo reflects the form as it is when the run starts.
		/// </summary>
		private void GetFontConvert(){

			// With automatic recognition on, the source is left as Unknow; detection is requested
			// through cvInfo.TuDong in chkRecognize_Click.
			if(chkRecognize.Checked == false)
				cvInfo.MaNguon = GetIntCode(cbSrc);
			else
				cvInfo.MaNguon = FontIndex.Unknow;

			// The destination is read even in recognition mode; text that is not in dicCode yields
			// Unknow.
			cvInfo.MaDich = GetIntCode(cbDest);

            if (this.rdLowerCase.Checked == true)
                cvInfo.CharCase = FontCase.Lower;
            else if (this.rdUpperCase.Checked == true)
                cvInfo.CharCase = FontCase.Upper;
            else if (this.rdUpperFirstChar.Checked == true)
                cvInfo.CharCase = FontCase.UpperFirstChar;
            else
                cvInfo.CharCase = FontCase.Normal;
		}
		#endregion

		#region Clipboard
		/// <summary>
		/// Runs on the UI thread, unlike database conversion, and reports which clipboard format
		/// CClipboard converted. Any result other than HTML, RTF or Text is shown as no text in the
		/// clipboard.
		/// </summary>
		private void ConvertClipboard(){
			
			GetFontConvert();
			
			ClipboardType cbType = ClipboardType.Unknow;
			CClipboard CB = new CClipboard(cvInfo);
			cbType = CB.ConvertClipboard();
            if (cbType == ClipboardType.HTML)
				Msg.show("Văn bản HTML trong Clipboard đã được chuyển đổi thành công.", "Chuyển đổi thành công");
            else if (cbType == ClipboardType.RTF)
				Msg.show("Văn bản RTF trong Clipboard đã được chuyển đổi thành công.", "Chuyển đổi thành công");
            else if (cbType == ClipboardType.Text)
				Msg.show("Văn bản trong Clipboard đã được chuyển đổi thành công.", "Chuyển đổi thành công");
			else
				Msg.show("Hiện tại trong Clipboard không có dữ liệu văn bản");
		}

		#endregion

		#region Check code converted
		private bool IsValidConvertedCode()
		{
			// A match on either side rejects the pair; the first match found names the encoding in
			// the message.
			foreach(KeyValuePair<string, FontIndex> k in dicRegistedCode){
				if(k.Value == cvInfo.MaNguon){
					System.Windows.Forms.MessageBox.Show("Phiên bản miễn phí không cho phép làm việc với mã " + k.Key);
					return false;
				}
				if(k.Value == cvInfo.MaDich){
					System.Windows.Forms.MessageBox.Show("Phiên bản miễn phí không cho phép làm việc với mã " + k.Key);
					return false;
				}
			}
			return true;
		}
		#endregion

		#region Convert database

		/// <summary>
		/// Builds a CConvertDB for the provider, copies both filters into it and subscribes the
		/// form's handlers before the worker starts, because an event raised before subscription
		/// would reach no handler. The handlers then run on the worker thread and marshal to the UI
		/// thread where they touch controls. Controls are locked before Start, so a second run
		/// cannot be started while this one begins. ReportInfo.MaNguon and MaDich receive the
		/// display names, not the FontIndex values.
		/// </summary>
		private void ConvertDatabase<T, D, C, CB, PR>()
			where T : DbConnection, new()
			where D : DbDataAdapter, new()
			where C : DbCommand, new()
			where CB : DbCommandBuilder, new()
			where PR : DbParameter, new()
		{

			GetFontConvert();
			// Start convert
			ReportInfo.MaNguon = this.cbSrc.Text;
			ReportInfo.MaDich = this.cbDest.Text;

			CConvertDB<T, D, C, CB, PR> cDB = new CConvertDB<T, D, C, CB, PR>(dbInfo, cvInfo);
			cDB.Condition1 = dieukien1;
			cDB.Condition2 = dieukien2;
			cDB.Error += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_Error);
			cDB.CurrentTableStart += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_CurrentTableStart);
			cDB.CurrentTableFinished += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_CurrentTableFinished);
			cDB.CurrentRowStart += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_CurrentRowStart);
			cDB.CurrentRowFinished += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_CurrentRowFinished);
			cDB.Finished += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_Finished);
            cDB.Updating += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_Updating);
            cDB.Updated += new CConvertDB<T, D, C, CB, PR>.ConvertHandler(this.convertDB_Updated);
			EnableControl(false);
			ConvertThread = new Thread(new ThreadStart(cDB.Convert));
			ConvertThread.Start();
		}

        /// <summary>
        /// Raised by the worker. Like convertDB_Updating, it re-enters itself through Invoke
        /// because lbProgress may only be set from the thread that created it.
        /// </summary>
        void convertDB_Updated(object sender, ReportInfo e)
        {
            if (lbProgress.InvokeRequired)
            {
                UpdateCallback cb = new UpdateCallback(convertDB_Updated);
                // Invoke blocks the calling thread until the label has been updated.
                this.Invoke(cb, new object[] { sender, e });
                return;
            }
            lbProgress.Text = "Cập nhật thành công!";
        }

        void convertDB_Updating(object sender, ReportInfo e)
        {
            if (lbProgress.InvokeRequired)
            {
                UpdateCallback cb = new UpdateCallback(convertDB_Updating);
                this.Invoke(cb, new object[] { sender, e });
                return;
            }
            lbProgress.Text = "Đang cập nhật dữ liệu...";
        }
		#region Converted evens handler

		private void convertDB_Finished(object sender, ReportInfo e)
		{	
			try
			{
				// Exceptions are swallowed so a failure in the summary step does not propagate
				// into the converter's thread.
				StopConvert();
			}
			catch
			{}
		}

		private void StopConvert()
		{
			// Reached from the worker via Finished, so the method first re-enters itself on the UI
			// thread.
			if (this.InvokeRequired)
			{
                StopConvertCallback cb = new StopConvertCallback(StopConvert);
                this.Invoke(cb);
				return;
			}
			try
			{
				lbProgress.Text = "Cập nhật xong!";
				// ReportInfo.Result and TotalTime are read here, before ReportInfo.Reset below
				// clears them.
				frmMsg frm = new frmMsg();
				string str = "";
				if(ReportInfo.Result == true)
					str = "Quá trình chuyển đổi hoàn thành!";
				else
					str = "Quá trình chuyển đổi hoàn thành (Có lỗi xảy ra)!";
				// Example: a TotalTime of 12 appends a line saying the work took 12 seconds.
				str += "\r\nTổng thời gian làm việc: " + ReportInfo.TotalTime.ToString() + " giây.";
				if(frm.ShowMsg(str, "Chuyển đổi kết thúc!") == DialogResult.OK)
				{

				try
				{
					// reports.htm is looked for in the application's startup folder; if it cannot
					// be opened, the error is ignored.
					Process.Start(Application.StartupPath + @"\reports.htm");
				}
				catch{}}
				// Controls are re-enabled and counters reset before ReportInfo.Reset clears the
				// shared report state for the next run.
				EnableControl(true);
				ResetProgressValue();
				ReportInfo.Reset();
				// If the worker is still Running after Finished, it is aborted with the state
				// object Shutdown.
				if(this.ConvertThread.ThreadState == System.Threading.ThreadState.Running)
				{
					this.ConvertThread.Abort("Shutdown");
				}
			}
			catch
			{}
		}

		private void convertDB_CurrentRowFinished(object sender, ReportInfo e)
		{
			// The row is counted as done before the display updates, so the label is 1-based.
			// After the first of 50 rows finishes it reads 1 of 50.
			e.CurrentRow ++;
			SetCurrentRowProgress(e);
		}

		/// <summary>
		/// Row start and row finish both redraw the row bar, but only finish advances the count. A
		/// row is therefore shown as done once its finish event arrives.
		/// </summary>
		private void convertDB_CurrentRowStart(object sender, ReportInfo e)
		{
			SetCurrentRowProgress(e);
		}

		/// <summary>
		/// Both table events only redraw progTotal. This form never advances
		/// ReportInfo.CurrentTable; it only clamps it.
		/// </summary>
		private void convertDB_CurrentTableFinished(object sender, ReportInfo e)
		{
			SetTableRowProgress(e);
		}

		private void convertDB_CurrentTableStart(object sender, ReportInfo e)
		{
			SetTableRowProgress(e);
		}

		private void convertDB_Error(object sender, ReportInfo e)
		{
			// The converter passes the exception as sender. A message containing both "thread" and
			// "aborted", in any case, is skipped without asking, and ReportInfo.Accepted is left
			// unchanged.
			Exception expn = (Exception) sender;
			if(expn.Message.IndexOf("Thread", StringComparison.OrdinalIgnoreCase) >= 0
				&& expn.Message.IndexOf("aborted", StringComparison.OrdinalIgnoreCase) >= 0)
				return;
			// Unlike the progress handlers, this dialog is not marshalled to the UI thread. The
			// answer is left in ReportInfo.Accepted.
			if(Msg.show("Có lỗi xảy ra khi chuyển mã trên bảng " + e.TableName + Environment.NewLine +
				"Thông tin lỗi: " + expn.Message + Environment.NewLine + "Bạn có muốn tiếp tục" ,
				"Có lỗi xảy ra", MessageBoxButtons.YesNo) == DialogResult.No)
			{
				ReportInfo.Accepted = false;
			}
			else
			{
				ReportInfo.Accepted = true;
			}
		}
		
		/// <summary>
		/// Runs for every row start and finish. Each call blocks the worker in Invoke until the bar
		/// and label have been redrawn.
		/// </summary>
		private void SetCurrentRowProgress(ReportInfo info)
		{
			if (this.progConv.InvokeRequired)
			{
                SetReportCallback cb = new SetReportCallback(SetCurrentRowProgress);
                this.Invoke(cb, new object[] { info });
				return;
			}
			// ProgressBar.Value throws outside Minimum..Maximum, so the current row is clamped
			// first and written back into info. Example: with TotalRows 50, a CurrentRow of 51 is
			// shown as 50.
			this.progConv.Maximum = info.TotalRows;
			if (info.CurrentRow > this.progConv.Maximum)
				info.CurrentRow = this.progConv.Maximum;

			if (info.CurrentRow < this.progConv.Minimum)
				info.CurrentRow = this.progConv.Minimum;

			this.progConv.Value = info.CurrentRow;
			this.lbProgress.Text = string.Format("Đang làm việc với mẫu tin số: {0} trong tổng số {1} mẫu tin", info.CurrentRow
				, info.TotalRows);
		}

		private void SetTableRowProgress(ReportInfo info)
		{
			if (this.progTotal.InvokeRequired)
			{
                SetReportCallback cb = new SetReportCallback(SetTableRowProgress);
                this.Invoke(cb, new object[] { info });
				return;
			}
			// Maximum is loaded from ReportInfo.TotalTable only while it is 0. ResetProgressValue
			// sets it back to 0, so the next run reloads it.
			if (this.progTotal.Maximum == 0) this.progTotal.Maximum = ReportInfo.TotalTable;
			// Clamped for the same reason as the row bar. Only the table name comes from info; the
			// counters are static on ReportInfo.
			if (ReportInfo.CurrentTable > this.progTotal.Maximum)
				ReportInfo.CurrentTable = this.progTotal.Maximum;

			if (ReportInfo.CurrentTable < this.progTotal.Minimum)
				ReportInfo.CurrentTable = this.progTotal.Minimum;
			
			this.progTotal.Value = ReportInfo.CurrentTable;
			this.lbProgressTable.Text = string.Format("Đang làm việc với bảng: {0} trong tổng số {1} bảng - Tên bảng: [{2}]", ReportInfo.CurrentTable
				, ReportInfo.TotalTable, info.TableName);
		}

		#endregion

		#endregion

		#region Get table list
		/// <summary>
		/// Rebuilds cvInfo's table list from the current scope choice. It returns true with the
		/// list filled, or false when nothing can be converted, and callers then start nothing. If
		/// neither radio button is checked it returns true with an empty list.
		/// </summary>
		private bool GetTableList(){
			try
			{
				cvInfo.TablesClear();
				if(radioAll.Checked == true)
				{
					// All-tables mode converts exactly the table nodes still under the database
					// node. It returns false with no message when none remain.
					if(trvDataSource.Nodes[0].Nodes[0].Nodes.Count < 1) return false;

					for(int i = 0; i < trvDataSource.Nodes[0].Nodes[0].Nodes.Count; i ++)
					{
						// Node Name is the table name because LoadTableList uses the name as the
						// node key.
						cvInfo.AddTable(trvDataSource.Nodes[0].Nodes[0].Nodes[i].Name);
					}
				}
				else if(radioSome.Checked == true)
				{
					if (lvSelTbl.Items.Count < 1)
					{
						Msg.show("Hãy chọn những Table cần chuyển mã");
						return false;
					}

					for(int i = 0; i < lvSelTbl.Items.Count; i ++)
					{
						cvInfo.AddTable(lvSelTbl.Items[i].Text);
					}
				}
				return true;
			}
			catch
			{
				// Any exception, for example an empty tree with no root node, yields false.
				return false;
			}

		}
		private void AddNodeToList(string Name)
		{
			// The item key is the table name, which btnAdd_Click checks with ContainsKey to avoid
			// duplicates.
			lvSelTbl.Items.Add(Name, Name, 2);
			// Item 0 is selected after each add, so the first table stays highlighted whatever was
			// added last.
			lvSelTbl.Items[0].Selected = true;
		}
		#endregion

		#region Windows form event evens
		private void frmMain_Load(object sender, System.EventArgs e)
		{
			// InitAppSetting runs here and again after the license dialog closes.
			InitAppSetting();
			// Defaults to the first two entries in dicCode's order, Unicode to VNI-Windows.
			this.cbSrc.SelectedIndex = 0;
			this.cbDest.SelectedIndex = 1;
		}
		
		private void btnBegin_Click(object sender, System.EventArgs e)
		{
			// While a conversion runs, TSStop is enabled. The run command then only resumes a
			// paused thread and never starts a second one.
			if(this.TSStop.Enabled)
			{
				try
				{
					if(this.ConvertThread.ThreadState == System.Threading.ThreadState.Suspended)
					{
						// Resuming re-enables Pause and disables Run, reversing btnPause_Click.
						this.ConvertThread.Resume();
						this.TSPause.Enabled = true;
						this.TSRun.Enabled = false;
					}
				}
				catch
				{}
				return;
			}
			// Clipboard mode ignores the table selection. Database mode stops when GetTableList
			// finds nothing to convert; in selected-tables mode it also shows a message.
			if(this.chkClipboard.Checked)
			{
				ConvertClipboard();
			}
			else
			{
                if (GetTableList() == false) return;
				BeginConvertDatabase();
			}
			
		}
		
		private void btnExit_Click(object sender, System.EventArgs e)
		{
			Application.Exit();
		}

		/// <summary>
		/// Keeps cbSrc and cvInfo.TuDong in step with the box. cvInfo must already exist, which it
		/// does after a connection or after clipboard mode is switched on.
		/// </summary>
		private void chkRecognize_Click(object sender, System.EventArgs e)
		{
			if(chkRecognize.Checked)
			{
				cbSrc.Enabled = false;
				cvInfo.TuDong = true;
			}
			else
			{
				cbSrc.Enabled = true;
				cvInfo.TuDong = false;
			}
		}

		private void btnSwap_Click(object sender, System.EventArgs e)
		{
			// cbDest's last item has no counterpart in cbSrc, which holds one item fewer. Swapping
			// from it would give cbSrc an index past its end, so the guard returns first.
			if(cbDest.SelectedIndex >= cbDest.Items.Count - 1) return;
			// Example: source VNI-Windows at index 1 and destination TCVN3 (ABC) at index 2 become
			// source 2 and destination 1, because both lists share these indexes.
			int a = this.cbSrc.SelectedIndex;
			this.cbSrc.SelectedIndex = this.cbDest.SelectedIndex;
			this.cbDest.SelectedIndex = a;
			
		}

		private void chkClipboard_Click(object sender, System.EventArgs e)
		{
			if(this.chkClipboard.CheckState == CheckState.Checked)
			{
                // Unchecking the box keeps this CB instance, because only ConnectDB creates a DB
                // one. The new instance also starts without any TuDong flag set earlier.
                cvInfo = new ConvertInfo();
                cvInfo.ConvType = "CB";
				// Clipboard mode swaps in a fresh ConvertInfo and disables the table-scope group.
				groupBox3.Enabled = false;
				groupBox2.Enabled = true;
			}
			else
			{
				// Leaving clipboard mode enables the groups only if a database tree has been
				// loaded.
				if(this.trvDataSource.Nodes.Count>0)
				{
					groupBox2.Enabled = true;
					groupBox3.Enabled = true;
				}
				else
				{
					groupBox2.Enabled = false;
					groupBox3.Enabled = false;
				}
			}
		}

		/// <summary>
		/// The using block disposes the modal About form after it closes.
		/// </summary>
		private void btnAbout_Click(object sender, System.EventArgs e)
		{using (frmAbout frm = new frmAbout())
			{
				AddOwnedForm(frm);
				frm.ShowDialog();
			}
		}
		
		private void btnAdd_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Level 1, the database node, replaces the list with every table. Level 2 adds one
				// table if it is not already listed, and other levels do nothing. A null
				// SelectedNode throws and is ignored.
				if (trvDataSource.SelectedNode.Level == 1)
				{
					this.lvSelTbl.Items.Clear();
					for(int i = 0; i < trvDataSource.Nodes[0].Nodes[0].Nodes.Count; i ++)
					{
						AddNodeToList(trvDataSource.Nodes[0].Nodes[0].Nodes[i].Name);
					}
					// Adding tables switches to selected-tables mode, so the next run converts the
					// list and not the whole tree.
					radioSome.Checked = true;
				}
				else if (trvDataSource.SelectedNode.Level == 2)
				{
					if (!lvSelTbl.Items.ContainsKey(trvDataSource.SelectedNode.Name))
					{
						AddNodeToList(trvDataSource.SelectedNode.Name);
						radioSome.Checked = true;
					}
				}
			}
			catch
			{}
		}
		
		/// <summary>
		/// Clearing leaves the scope radio unchanged, unlike btnRemove_Click. Selected-tables mode
		/// with an empty list then makes GetTableList ask the user to choose tables.
		/// </summary>
		private void btnClearList_Click(object sender, System.EventArgs e)
		{
			this.lvSelTbl.Items.Clear();
		}
		
		private void btnRemove_Click(object sender, System.EventArgs e)
		{
			while(lvSelTbl.SelectedItems.Count > 0)
			{
				// Index 0 is removed each time because SelectedItems shrinks after every Remove.
				lvSelTbl.SelectedItems[0].Remove();
			}
			// An empty list falls back to all-tables mode.
			if(lvSelTbl.Items.Count == 0)
				radioAll.Checked = true;
		}

		private void trvDataSource_NodeMouseClick(object sender, System.Windows.Forms.TreeNodeMouseClickEventArgs e)
		{
			// Level 2 is a table node. Its Name is the table name, which the context menu uses to
			// convert, view or remove one table.
			if(e.Node.Level == 2)
			{
				this.NodeSelected = e.Node.Name;
				trvDataSource.SelectedNode = e.Node;
			}
			else if(e.Node.Level <= 1)
			{
				// Sentinel for the server or database node, meaning no single table; the menu
				// handlers compare against the same literal. Clicking a column node leaves
				// NodeSelected unchanged.
				NodeSelected = "0123key";
			}
		}

		/// <summary>
		/// The context menu is shared by the tree and the list, so ActiveControl decides whose
		/// selection is used. Each branch fills cvInfo's table list after a yes/no confirmation. If
		/// the active control is neither of them, BeginConvertDatabase still runs with whatever
		/// table list cvInfo already holds.
		/// </summary>
		private void convertFontToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			if(this.ActiveControl.Name == "trvDataSource")
			{
				if(trvDataSource.Nodes.Count == 0) return;
				if(trvDataSource.SelectedNode == null || trvDataSource.SelectedNode.Level < 2) return;
				if(NodeSelected == "0123key")
				{
					if (Msg.show("Bạn có chắc muốn chuyển mã tất cả các Tables Từ mã '" +
						cbSrc.Text + "' sang mã '"
						+ cbDest.Text +  "'?" , "Xác nhận", MessageBoxButtons.YesNo)
						== DialogResult.No) return;
					if(GetTableList() == false) return;
				}
				else
				{
					if (Msg.show("Bạn có chắc muốn chuyển mã Table '"+ NodeSelected +
						"' Từ mã '" + cbSrc.Text + "' sang mã '"
						+ cbDest.Text +  "'?" , "Xác nhận", MessageBoxButtons.YesNo)
						== DialogResult.No) return;
                    if (NodeSelected.Trim() == "") return;
					cvInfo.TablesClear();
					cvInfo.AddTable(NodeSelected);
				}
			}
			else if(this.ActiveControl.Name == "lvSelTbl")
			{
				if (lvSelTbl.SelectedItems.Count == 0) return;
				if (Msg.show("Bạn có chắc muốn chuyển mã các Tables được chọn Từ mã '" +
					cbSrc.Text + "' sang mã '"
					+ cbDest.Text +  "'?" , "Xác nhận", MessageBoxButtons.YesNo)
					== DialogResult.No) return;
				cvInfo.TablesClear();
				// Only the selected list items are converted, not the whole list.
				for(int i = 0; i < lvSelTbl.SelectedItems.Count; i ++)
				{
					cvInfo.AddTable(lvSelTbl.SelectedItems[i].Text);
				}
			}
			this.BeginConvertDatabase();
		}

		/// <summary>
		/// Quotes a table name as a single identifier: brackets for Access, MSSQL and Odbc, double
		/// quotes for all other types, with the closing character doubled inside. Example: Order]s
		/// becomes [Order]]s], and My"Tab becomes "My""Tab".
		/// </summary>
		private string QuoteTableName(string name)
		{
			switch (dbInfo.DBType)
			{
				case "Access":
				case "MSSQL":
				case "Odbc":
					return "[" + name.Replace("]", "]]") + "]";
				default:
					return "\"" + name.Replace("\"", "\"\"") + "\"";
			}
		}

		/// <summary>
		/// Shows every row of one table in frmShowData. The tree check at the top also applies when
		/// the list is active, so viewing from the list needs a table node selected in the tree as
		/// well. Any error, such as a null FocusedItem or a failed query, is swallowed and nothing
		/// is shown.
		/// </summary>
		private void toolStripMenuItem1_Click(object sender, System.EventArgs e)
		{
			if(trvDataSource.Nodes.Count == 0) return;
			if(trvDataSource.SelectedNode == null || trvDataSource.SelectedNode.Level < 2) return;
            
			try
			{
				DataTable tb = new DataTable();
				string sql = "";
				if(this.ActiveControl.Name == "trvDataSource")
				{
					if(NodeSelected == "0123key")
					{
						Msg.show("Vui lòng chọn bảng cần xem");
						return;
					}
					// QuoteTableName quotes the name as an identifier in the form the DB type
					// expects, doubling the closing quote character inside the name.
					sql = "Select * From " + QuoteTableName(trvDataSource.SelectedNode.Name);
				}
				else if(this.ActiveControl.Name == "lvSelTbl")
				{
					sql = "Select * From " + QuoteTableName(lvSelTbl.FocusedItem.Text);
				}
				frmShowData frm = new frmShowData();
				switch (dbInfo.DBType)
				{
					case "Access": 
						// During Fill the adapter opens and closes its own connection from the
						// connection string.
						OleDbDataAdapter oda = new OleDbDataAdapter(sql, dbInfo.ConnectionString);
						oda.Fill(tb); oda.Dispose(); break;
					case "MSSQL":
						SqlDataAdapter sda = new SqlDataAdapter(sql, dbInfo.ConnectionString);
						sda.Fill(tb); sda.Dispose(); break;
					case "Odbc":
						OdbcDataAdapter odda = new OdbcDataAdapter(sql, dbInfo.ConnectionString);
						odda.Fill(tb); odda.Dispose(); break;
					// Any DB type other than the three named is read with the Oracle provider.
					default:
						OracleDataAdapter oracleda = new OracleDataAdapter(sql, dbInfo.ConnectionString);
						oracleda.Fill(tb); oracleda.Dispose(); break;
				}
				frm.ShowData(tb);
			}
			catch
			{}
		}

		/// <summary>
		/// Has the same preconditions as viewing data: a tree node at level 2 or deeper must be
		/// selected, even when the list is the active control.
		/// </summary>
		private void removeToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			if(trvDataSource.Nodes.Count == 0) return;
			if(trvDataSource.SelectedNode == null || trvDataSource.SelectedNode.Level < 2) return;
			
			try
			{
                
				if(this.ActiveControl.Name == "trvDataSource")
				{
					if(NodeSelected == "0123key") return;
					// This drops the node from the tree only, not from the database. Because
					// all-tables mode reads the tree, a removed table is no longer converted.
					trvDataSource.Nodes[0].Nodes[0].Nodes.RemoveByKey(NodeSelected);
				}
				else if(this.ActiveControl.Name == "lvSelTbl")
				{
					btnRemove_Click(sender, e);
				}
			}
			catch
			{}	
		}

		private void websiteToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			// A failure to start the browser is ignored.
			try
			{
				Process.Start("http://www.converter-site.example/convertdb");
			}
			catch
			{}
		}

		private void timer1_Tick(object sender, System.EventArgs e)
		{

		}
		#endregion

		#region Progress
		private void ResetProgressValue()
		{
			if (this.progConv.InvokeRequired)
			{
                ResetValueCallback cb = new ResetValueCallback(ResetProgressValue);
                this.Invoke(cb);
				return;
			}
			// Zero maxima make SetTableRowProgress reload the table total on the next run. The
			// counters below are frmMain's own statics, separate from ReportInfo's.
			this.progConv.Value = 0;
			this.progConv.Maximum = 0;
			this.progTotal.Value = 0;
			this.progTotal.Maximum = 0;
			TotalRows = 0;
			CurrentRow = 0;
			CurrentTable = 0;
			TotalTable = 0;
			ConvertComplete = 0;
			TableName = "";
			lbProgress.Text = "Record progressing";
			lbProgressTable.Text = "Table progressing";
		}

		/// <summary>
		/// Switches the form between running and idle. False locks selection, connection and menu
		/// controls and shows the progress labels; true reverses that, and Pause and Stop always
		/// take the opposite state. The Invoke check lets both the UI thread and the worker's
		/// Finished path call it.
		/// </summary>
		private void EnableControl(bool enable)
		{
			if(trvDataSource.InvokeRequired)
			{
				SetEnableCallback cb = new SetEnableCallback(EnableControl);
				this.Invoke(cb, new object[]{(bool)enable});
				return;
			}
			TSPause.Enabled = !enable;
			TSStop.Enabled = !enable;
			lbProgress.Visible = !enable;
			lbProgressTable.Visible = !enable;
			this.groupBox2.Enabled = enable;
			this.groupBox3.Enabled = enable;
			this.trvDataSource.Enabled = enable;
			this.lvSelTbl.Enabled = enable;
			this.btnAdd.Enabled = enable;
			this.btnRemove.Enabled = enable;
			this.btnClearList.Enabled = enable;
			this.TSConnect.Enabled = enable;
			this.TSRun.Enabled = enable;
			this.menuStrip1.Enabled = enable;
		}
		private void btnPause_Click(object sender, System.EventArgs e)
		{
			// The check compares against the text the designer gives TSPause.
			if(TSPause.Text == "Tạm dừng")
			{
				try
				{
					// Only a Running thread is suspended. Any other state, or a null thread before
					// the first run, leaves the buttons as they are.
					if(this.ConvertThread.ThreadState == System.Threading.ThreadState.Running)
					{
						// Run is enabled here because btnBegin_Click is what resumes the suspended
						// thread.
						TSRun.Enabled = true;
						ConvertThread.Suspend();
						TSPause.Enabled = false;
					}
				}
				catch
				{}
			}
		}

		private void btnStop_Click(object sender, System.EventArgs e)
		{
			// If the thread is not Running, for example after Pause has suspended it, no question
			// is asked and the code goes straight to setting the abort flag.
			if(this.ConvertThread.ThreadState == System.Threading.ThreadState.Running)
			{
				// The worker is suspended while the question is open, so no more rows change in
				// the meantime. Answering No resumes it where it stopped.
				this.ConvertThread.Suspend();
				if(Msg.show("Bạn có muốn hủy bỏ việc chuyển mã?\n\r" 
					+ "Có thể lỗi sẽ xảy ra trên bảng đang được chuyển mã nếu việc chuyển mã bị hủy bỏ giữa chừng.", 
					"Xác nhận", MessageBoxButtons.YesNo, MessageBoxIcon.Question) == DialogResult.No)
				{
					this.ConvertThread.Resume();
					return;
				}
			}
			try
			{
				if(ConvertThread.ThreadState == System.Threading.ThreadState.Running || ConvertThread.ThreadState == System.Threading.ThreadState.Suspended)
				{
					// The flag is set before Resume so the worker finds it as soon as it runs
					// again. Resume is also needed when the thread was already paused with
					// TSPause.
					ReportInfo.Abort = true;
					ConvertThread.Resume();
				}
			}
			catch
			{}
		}

		private void timer2_Tick(object sender, System.EventArgs e)
		{
		}
		#endregion

		private void HelpToolStripMenuItem_Click(object sender, System.EventArgs e)
		{
			try
			{
				// Help.chm is opened from the startup folder; if it is missing, the error is
				// ignored.
				Process.Start(Application.StartupPath + @"\Help.chm");
			}
			catch
			{ }
		}

		private void chkRecognize_CheckedChanged(object sender, System.EventArgs e)
		{
			// Detection runs only in clipboard mode. The result is an int compared against
			// FontIndex values.
			if(chkRecognize.Checked && chkClipboard.Checked)
			{
                int i = CClipboard.FontInClipboard();
                if (i == (int)FontIndex.Empty)
                {
                    MessageBox.Show("Không có dữ liệu trong Clipboard");
                    return;
                }
				if(i==(int)FontIndex.Unknow)
				{
					MessageBox.Show("Không xác định được mã hiện tại trong CLipboard");
					return;
				}
				// Example: a detected TCVN3 value selects cbSrc index 2, and the message names
				// TCVN3 (ABC).
				cbSrc.SelectedIndex=GetComboIndex(i);
				MessageBox.Show("Mã hiện tại trong Clipboard là mã: " + GetStringCode((FontIndex)i));
			}
		}

		private void trvDataSource_MouseMove(object sender, MouseEventArgs e)
		{
		}

		private void trvDataSource_MouseDown(object sender, MouseEventArgs e)
		{
			// Both buttons select the node under the pointer, so the context menu and a drag act
			// on it. Clicking empty space clears the selection.
			if(e.Button == MouseButtons.Left || e.Button == MouseButtons.Right)
			{
				Point p = new Point(e.X, e.Y);
				TreeNode theNode = trvDataSource.GetNodeAt(p);
				trvDataSource.SelectedNode = theNode;
			}
		}

		/// <summary>
		/// A tree node is dragged as a copy and a list item as a move. lvSelTbl_DragEnter sets Copy
		/// for any data, and the tree's DragOver sets Move only for list items.
		/// </summary>
		private void trvDataSource_ItemDrag(object sender, ItemDragEventArgs e)
		{
			DoDragDrop(e.Item, DragDropEffects.Copy);
		}
		
		private void lvSelTbl_ItemDrag(object sender, ItemDragEventArgs e)
		{
			DoDragDrop(e.Item, DragDropEffects.Move);
		}

		/// <summary>
		/// Any data entering the list is accepted, so any drop on it runs btnAdd_Click against the
		/// tree's current selection.
		/// </summary>
		private void lvSelTbl_DragEnter(object sender, DragEventArgs e)
		{
			e.Effect = DragDropEffects.Copy;
		}

		private void lvSelTbl_DragDrop(object sender, DragEventArgs e)
		{
			// Dropping on the list reuses btnAdd_Click, which reads the tree's SelectedNode set by
			// MouseDown when the drag began.
			btnAdd_Click(sender, e);
		}

		private void trvDataSource_DragDrop(object sender, DragEventArgs e)
		{
			// Dropping list items back on the tree removes the selected list items.
			btnRemove_Click(sender, e);
		}
		
		private void trvDataSource_DragOver(object sender, DragEventArgs e)
		{
			// The tree accepts only list items; any other data leaves the drop effect unset.
			if (! e.Data.GetDataPresent("System.Windows.Forms.ListViewItem", true))
				return;
			e.Effect = DragDropEffects.Move;
		}

		private void RegisttoolStripMenuItem_Click(object sender, EventArgs e)
		{
			frmLicense frm = new frmLicense();
			frm.ShowDialog();
			// Rereads the registration state so the title and menu reflect the outcome of the
			// dialog.
			InitAppSetting();
		}

		private void toolStripMenuItem_CheckNewVersion_Click(object sender, EventArgs e)
		{
			try
			{
				// The current version is sent as a query parameter to the update page.
				System.Diagnostics.Process.Start("http://www.converter-site.example/convertdb/?version=" + SingletonMemory.GetInstance().Version);
			}
			catch{ }
		}
		#region Windows Form Designer generated code
		/// <summary>
		/// Clean up any resources being used.
		/// </summary>
		protected override void Dispose(bool disposing)
		{
			if(disposing)
			{
				if (components != null) 
				{
					components.Dispose();
				}
			}
			base.Dispose(disposing);
		}
		
		/// <summary>
		/// This method is required for Windows Form Designer support.
		/// Do not change the method contents inside the source code editor. The Forms designer might
		/// not be able to load this method if it was changed manually.
		/// </summary>
		private void InitializeComponent()
		{
			this.components = new System.ComponentModel.Container();
			System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(frmMain));
			this.cbSrc = new System.Windows.Forms.ComboBox();
			this.cbDest = new System.Windows.Forms.ComboBox();
			this.label5 = new System.Windows.Forms.Label();
			this.label6 = new System.Windows.Forms.Label();
			this.groupBox2 = new System.Windows.Forms.GroupBox();
			this.rdUpperFirstChar = new System.Windows.Forms.RadioButton();
			this.rdLowerCase = new System.Windows.Forms.RadioButton();
			this.rdNormal = new System.Windows.Forms.RadioButton();
			this.rdUpperCase = new System.Windows.Forms.RadioButton();
			this.btn_Begin = new System.Windows.Forms.Button();
			this.btnSwap = new System.Windows.Forms.Button();
			this.chkRecognize = new System.Windows.Forms.CheckBox();
			this.groupBox3 = new System.Windows.Forms.GroupBox();
			this.radioSome = new System.Windows.Forms.RadioButton();
			this.radioAll = new System.Windows.Forms.RadioButton();
			this.chkClipboard = new System.Windows.Forms.CheckBox();
			this.trvDataSource = new System.Windows.Forms.TreeView();
			this.contextMenuStrip1 = new System.Windows.Forms.ContextMenuStrip(this.components);
			this.convertFontToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripSeparator3 = new System.Windows.Forms.ToolStripSeparator();
			this.toolStripMenuItem1 = new System.Windows.Forms.ToolStripMenuItem();
			this.removeToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.imageList1 = new System.Windows.Forms.ImageList(this.components);
			this.lvSelTbl = new System.Windows.Forms.ListView();
			this.columnHeader1 = new System.Windows.Forms.ColumnHeader();
			this.btnAdd = new System.Windows.Forms.Button();
			this.btnRemove = new System.Windows.Forms.Button();
			this.label1 = new System.Windows.Forms.Label();
			this.label2 = new System.Windows.Forms.Label();
			this.btnClearList = new System.Windows.Forms.Button();
			this.statusStrip1 = new System.Windows.Forms.StatusStrip();
			this.toolStripStatusLabel1 = new System.Windows.Forms.ToolStripStatusLabel();
			this.toolStripStatusLabel2 = new System.Windows.Forms.ToolStripStatusLabel();
			this.toolStrip1 = new System.Windows.Forms.ToolStrip();
			this.TSConnect = new System.Windows.Forms.ToolStripButton();
			this.toolStripSeparator2 = new System.Windows.Forms.ToolStripSeparator();
			this.TSRun = new System.Windows.Forms.ToolStripButton();
			this.TSPause = new System.Windows.Forms.ToolStripButton();
			this.TSStop = new System.Windows.Forms.ToolStripButton();
			this.toolStripSplitButton1 = new System.Windows.Forms.ToolStripSeparator();
			this.toolStripShowData = new System.Windows.Forms.ToolStripButton();
			this.toolStripDelete = new System.Windows.Forms.ToolStripButton();
			this.toolStripSeparator5 = new System.Windows.Forms.ToolStripSeparator();
			this.toolStripButton1 = new System.Windows.Forms.ToolStripButton();
			this.toolStripButton2 = new System.Windows.Forms.ToolStripButton();
			this.toolStripButton3 = new System.Windows.Forms.ToolStripButton();
			this.menuStrip1 = new System.Windows.Forms.MenuStrip();
			this.databaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.ConnectiDatabaseToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripMenuItem3 = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripSeparator4 = new System.Windows.Forms.ToolStripSeparator();
			this.exitToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripMenuItem2 = new System.Windows.Forms.ToolStripMenuItem();
			this.showDataToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.removeFromListToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.convertingToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.ToolStripMenuItemBegin = new System.Windows.Forms.ToolStripMenuItem();
			this.helpToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.HelpContentToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripSeparator1 = new System.Windows.Forms.ToolStripSeparator();
			this.RegisttoolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripMenuItem5 = new System.Windows.Forms.ToolStripSeparator();
			this.AboutToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.websiteToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			this.toolStripMenuItem_CheckNewVersion = new System.Windows.Forms.ToolStripMenuItem();
			this.progConv = new System.Windows.Forms.ProgressBar();
			this.timer1 = new System.Windows.Forms.Timer(this.components);
			this.lbProgress = new System.Windows.Forms.Label();
			this.lbProgressTable = new System.Windows.Forms.Label();
			this.progTotal = new System.Windows.Forms.ProgressBar();
			this.timer2 = new System.Windows.Forms.Timer(this.components);
			this.groupBox1 = new System.Windows.Forms.GroupBox();
			this.groupBox2.SuspendLayout();
			this.groupBox3.SuspendLayout();
			this.contextMenuStrip1.SuspendLayout();
			this.statusStrip1.SuspendLayout();
			this.toolStrip1.SuspendLayout();
			this.menuStrip1.SuspendLayout();
			this.groupBox1.SuspendLayout();
			this.SuspendLayout();
			
			this.cbSrc.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbSrc.FormattingEnabled = true;
			this.cbSrc.Items.AddRange(new object[] {
									STR_UNI,
									STR_VNI,
									STR_TCV,
									STR_UTH,
									STR_UTF,
									STR_NCR,
									STR_CP1258,
									STR_VWX,
									STR_VWF,
									STR_VISCII,
									STR_VPS,
									STR_BKHCM2,
									STR_BKHCM1,
									STR_NCRHex,
									STR_CString});
			this.cbSrc.Location = new System.Drawing.Point(57, 20);
			this.cbSrc.MaxDropDownItems = 16;
			this.cbSrc.Name = "cbSrc";
			this.cbSrc.Size = new System.Drawing.Size(137, 21);
			this.cbSrc.TabIndex = 0;
			this.cbDest.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			this.cbDest.FormattingEnabled = true;
			this.cbDest.Items.AddRange(new object[] {
									STR_UNI,
									STR_VNI,
									STR_TCV,
									STR_UTH,
									STR_UTF,
									STR_NCR,
									STR_CP1258,
									STR_VWX,
									STR_VWF,
									STR_VISCII,
									STR_VPS,
									STR_BKHCM2,
									STR_BKHCM1,
									STR_NCRHex,
									STR_CString,
									STR_NOSIGN});
			this.cbDest.Location = new System.Drawing.Point(57, 47);
			this.cbDest.MaxDropDownItems = 16;
			this.cbDest.Name = "cbDest";
			this.cbDest.Size = new System.Drawing.Size(137, 21);
			this.cbDest.TabIndex = 1;
			this.label5.AutoSize = true;
			this.label5.BackColor = System.Drawing.Color.Transparent;
			this.label5.Location = new System.Drawing.Point(8, 23);
			this.label5.Name = "label5";
			this.label5.Size = new System.Drawing.Size(43, 13);
			this.label5.TabIndex = 3;
			this.label5.Text = "Mã &gốc";
			this.label6.AutoSize = true;
			this.label6.BackColor = System.Drawing.Color.Transparent;
			this.label6.Location = new System.Drawing.Point(7, 50);
			this.label6.Name = "label6";
			this.label6.Size = new System.Drawing.Size(48, 13);
			this.label6.TabIndex = 3;
			this.label6.Text = "Mã đíc&h";
			this.groupBox2.BackColor = System.Drawing.Color.Transparent;
			this.groupBox2.Controls.Add(this.rdUpperFirstChar);
			this.groupBox2.Controls.Add(this.rdLowerCase);
			this.groupBox2.Controls.Add(this.rdNormal);
			this.groupBox2.Controls.Add(this.rdUpperCase);
			this.groupBox2.Controls.Add(this.btn_Begin);
			this.groupBox2.Controls.Add(this.btnSwap);
			this.groupBox2.Controls.Add(this.chkRecognize);
			this.groupBox2.Controls.Add(this.label5);
			this.groupBox2.Controls.Add(this.label6);
			this.groupBox2.Controls.Add(this.cbDest);
			this.groupBox2.Controls.Add(this.cbSrc);
			this.groupBox2.Enabled = false;
			this.groupBox2.Location = new System.Drawing.Point(493, 159);
			this.groupBox2.Name = "groupBox2";
			this.groupBox2.Size = new System.Drawing.Size(200, 204);
			this.groupBox2.TabIndex = 11;
			this.groupBox2.TabStop = false;
			this.groupBox2.Text = "Mã làm việc";
			this.rdUpperFirstChar.AutoSize = true;
			this.rdUpperFirstChar.Location = new System.Drawing.Point(11, 183);
			this.rdUpperFirstChar.Name = "rdUpperFirstChar";
			this.rdUpperFirstChar.Size = new System.Drawing.Size(191, 17);
			this.rdUpperFirstChar.TabIndex = 6;
			this.rdUpperFirstChar.Text = "Sang chữ hoa ký tự đầu tiên mỗi từ";
			this.rdUpperFirstChar.UseVisualStyleBackColor = true;
			this.rdLowerCase.AutoSize = true;
			this.rdLowerCase.Location = new System.Drawing.Point(11, 163);
			this.rdLowerCase.Name = "rdLowerCase";
			this.rdLowerCase.Size = new System.Drawing.Size(107, 17);
			this.rdLowerCase.TabIndex = 6;
			this.rdLowerCase.Text = "Sang chữ thường";
			this.rdLowerCase.UseVisualStyleBackColor = true;
			this.rdNormal.AutoSize = true;
			this.rdNormal.Checked = true;
			this.rdNormal.Location = new System.Drawing.Point(11, 123);
			this.rdNormal.Name = "rdNormal";
			this.rdNormal.Size = new System.Drawing.Size(82, 17);
			this.rdNormal.TabIndex = 4;
			this.rdNormal.TabStop = true;
			this.rdNormal.Text = "Bình thường";
			this.rdNormal.UseVisualStyleBackColor = true;
			this.rdUpperCase.AutoSize = true;
			this.rdUpperCase.Location = new System.Drawing.Point(11, 143);
			this.rdUpperCase.Name = "rdUpperCase";
			this.rdUpperCase.Size = new System.Drawing.Size(92, 17);
			this.rdUpperCase.TabIndex = 5;
			this.rdUpperCase.Text = "Sang chữ hoa";
			this.rdUpperCase.UseVisualStyleBackColor = true;
			this.btn_Begin.Location = new System.Drawing.Point(105, 74);
			this.btn_Begin.Name = "btn_Begin";
			this.btn_Begin.Size = new System.Drawing.Size(89, 25);
			this.btn_Begin.TabIndex = 2;
			this.btn_Begin.Text = "Chuyển mã";
			this.btn_Begin.UseVisualStyleBackColor = true;
			this.btn_Begin.Click += new System.EventHandler(this.btnBegin_Click);
			this.btnSwap.Location = new System.Drawing.Point(11, 74);
			this.btnSwap.Name = "btnSwap";
			this.btnSwap.Size = new System.Drawing.Size(89, 25);
			this.btnSwap.TabIndex = 2;
			this.btnSwap.Text = "Đảo bảng mã";
			this.btnSwap.UseVisualStyleBackColor = true;
			this.btnSwap.Click += new System.EventHandler(this.btnSwap_Click);
			this.chkRecognize.AutoSize = true;
			this.chkRecognize.BackColor = System.Drawing.Color.Transparent;
			this.chkRecognize.Location = new System.Drawing.Point(10, 103);
			this.chkRecognize.Name = "chkRecognize";
			this.chkRecognize.Size = new System.Drawing.Size(187, 17);
			this.chkRecognize.TabIndex = 3;
			this.chkRecognize.Text = "&Nhận dạng mã Tiếng Việt tự động";
			this.chkRecognize.UseVisualStyleBackColor = false;
			this.chkRecognize.Click += new System.EventHandler(this.chkRecognize_Click);
			this.chkRecognize.CheckedChanged += new System.EventHandler(this.chkRecognize_CheckedChanged);
			this.groupBox3.BackColor = System.Drawing.Color.Transparent;
			this.groupBox3.Controls.Add(this.radioSome);
			this.groupBox3.Controls.Add(this.radioAll);
			this.groupBox3.Enabled = false;
			this.groupBox3.Location = new System.Drawing.Point(493, 58);
			this.groupBox3.Name = "groupBox3";
			this.groupBox3.Size = new System.Drawing.Size(200, 71);
			this.groupBox3.TabIndex = 12;
			this.groupBox3.TabStop = false;
			this.groupBox3.Text = "Vùng làm việc";
			this.radioSome.AutoSize = true;
			this.radioSome.Location = new System.Drawing.Point(9, 44);
			this.radioSome.Name = "radioSome";
			this.radioSome.Size = new System.Drawing.Size(146, 17);
			this.radioSome.TabIndex = 1;
			this.radioSome.TabStop = true;
			this.radioSome.Text = "Chỉ các Table được chọn";
			this.radioSome.UseVisualStyleBackColor = true;
			this.radioAll.AutoSize = true;
			this.radioAll.Checked = true;
			this.radioAll.Location = new System.Drawing.Point(10, 21);
			this.radioAll.Name = "radioAll";
			this.radioAll.Size = new System.Drawing.Size(107, 17);
			this.radioAll.TabIndex = 0;
			this.radioAll.TabStop = true;
			this.radioAll.Text = "Tất cả các Table";
			this.radioAll.UseVisualStyleBackColor = true;
			this.chkClipboard.AutoSize = true;
			this.chkClipboard.BackColor = System.Drawing.Color.Transparent;
			this.chkClipboard.FlatStyle = System.Windows.Forms.FlatStyle.System;
			this.chkClipboard.Location = new System.Drawing.Point(493, 135);
			this.chkClipboard.Name = "chkClipboard";
			this.chkClipboard.Size = new System.Drawing.Size(184, 18);
			this.chkClipboard.TabIndex = 7;
			this.chkClipboard.Text = "Chuyển mã &Clipboard (Text only)";
			this.chkClipboard.UseVisualStyleBackColor = false;
			this.chkClipboard.Click += new System.EventHandler(this.chkClipboard_Click);
			this.trvDataSource.AllowDrop = true;
			this.trvDataSource.ContextMenuStrip = this.contextMenuStrip1;
			this.trvDataSource.HideSelection = false;
			this.trvDataSource.ImageIndex = 0;
			this.trvDataSource.ImageList = this.imageList1;
			this.trvDataSource.Location = new System.Drawing.Point(9, 78);
			this.trvDataSource.Name = "trvDataSource";
			this.trvDataSource.SelectedImageIndex = 0;
			this.trvDataSource.Size = new System.Drawing.Size(222, 285);
			this.trvDataSource.TabIndex = 0;
			this.trvDataSource.DragDrop += new System.Windows.Forms.DragEventHandler(this.trvDataSource_DragDrop);
			this.trvDataSource.DragOver += new System.Windows.Forms.DragEventHandler(this.trvDataSource_DragOver);
			this.trvDataSource.MouseMove += new System.Windows.Forms.MouseEventHandler(this.trvDataSource_MouseMove);
			this.trvDataSource.NodeMouseClick += new System.Windows.Forms.TreeNodeMouseClickEventHandler(this.trvDataSource_NodeMouseClick);
			this.trvDataSource.ItemDrag += new System.Windows.Forms.ItemDragEventHandler(this.trvDataSource_ItemDrag);
			this.trvDataSource.MouseDown += new System.Windows.Forms.MouseEventHandler(this.trvDataSource_MouseDown);
			this.contextMenuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.convertFontToolStripMenuItem,
									this.toolStripSeparator3,
									this.toolStripMenuItem1,
									this.removeToolStripMenuItem});
			this.contextMenuStrip1.Name = "contextMenuStrip1";
			this.contextMenuStrip1.Size = new System.Drawing.Size(168, 76);
			this.convertFontToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.play;
			this.convertFontToolStripMenuItem.Name = "convertFontToolStripMenuItem";
			this.convertFontToolStripMenuItem.Size = new System.Drawing.Size(167, 22);
			this.convertFontToolStripMenuItem.Text = "Chuyển mã";
			this.convertFontToolStripMenuItem.Click += new System.EventHandler(this.convertFontToolStripMenuItem_Click);
			this.toolStripSeparator3.Name = "toolStripSeparator3";
			this.toolStripSeparator3.Size = new System.Drawing.Size(164, 6);
			this.toolStripMenuItem1.Image = ((System.Drawing.Image)(resources.GetObject("toolStripMenuItem1.Image")));
			this.toolStripMenuItem1.Name = "toolStripMenuItem1";
			this.toolStripMenuItem1.Size = new System.Drawing.Size(167, 22);
			this.toolStripMenuItem1.Text = "Xem dữ liệu";
			this.toolStripMenuItem1.Click += new System.EventHandler(this.toolStripMenuItem1_Click);
			this.removeToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.DELETE1;
			this.removeToolStripMenuItem.Name = "removeToolStripMenuItem";
			this.removeToolStripMenuItem.Size = new System.Drawing.Size(167, 22);
			this.removeToolStripMenuItem.Text = "Loại khỏi danh sách";
			this.removeToolStripMenuItem.Click += new System.EventHandler(this.removeToolStripMenuItem_Click);
			this.imageList1.ImageStream = ((System.Windows.Forms.ImageListStreamer)(resources.GetObject("imageList1.ImageStream")));
			this.imageList1.TransparentColor = System.Drawing.Color.Transparent;
			this.imageList1.Images.SetKeyName(0, "server.bmp");
			this.imageList1.Images.SetKeyName(1, "db.bmp");
			this.imageList1.Images.SetKeyName(2, "261.ico");
			this.imageList1.Images.SetKeyName(3, "294.ico");
			this.imageList1.Images.SetKeyName(4, "left.ico");
			this.imageList1.Images.SetKeyName(5, "right.ico");
			this.imageList1.Images.SetKeyName(6, "0010run.ICO");
			this.imageList1.Images.SetKeyName(7, "connectDb.ico");
			this.lvSelTbl.AllowDrop = true;
			this.lvSelTbl.Columns.AddRange(new System.Windows.Forms.ColumnHeader[] {
									this.columnHeader1});
			this.lvSelTbl.ContextMenuStrip = this.contextMenuStrip1;
			this.lvSelTbl.FullRowSelect = true;
			this.lvSelTbl.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None;
			this.lvSelTbl.HideSelection = false;
			this.lvSelTbl.Location = new System.Drawing.Point(264, 78);
			this.lvSelTbl.Name = "lvSelTbl";
			this.lvSelTbl.Size = new System.Drawing.Size(222, 285);
			this.lvSelTbl.SmallImageList = this.imageList1;
			this.lvSelTbl.TabIndex = 3;
			this.lvSelTbl.UseCompatibleStateImageBehavior = false;
			this.lvSelTbl.View = System.Windows.Forms.View.Details;
			this.lvSelTbl.DragEnter += new System.Windows.Forms.DragEventHandler(this.lvSelTbl_DragEnter);
			this.lvSelTbl.DragDrop += new System.Windows.Forms.DragEventHandler(this.lvSelTbl_DragDrop);
			this.lvSelTbl.ItemDrag += new System.Windows.Forms.ItemDragEventHandler(this.lvSelTbl_ItemDrag);
			this.columnHeader1.Text = "Table";
			this.columnHeader1.Width = 172;
			this.btnAdd.ImageIndex = 5;
			this.btnAdd.ImageList = this.imageList1;
			this.btnAdd.Location = new System.Drawing.Point(235, 188);
			this.btnAdd.Name = "btnAdd";
			this.btnAdd.Size = new System.Drawing.Size(25, 23);
			this.btnAdd.TabIndex = 1;
			this.btnAdd.UseVisualStyleBackColor = true;
			this.btnAdd.Click += new System.EventHandler(this.btnAdd_Click);
			this.btnRemove.ImageIndex = 4;
			this.btnRemove.ImageList = this.imageList1;
			this.btnRemove.Location = new System.Drawing.Point(234, 217);
			this.btnRemove.Name = "btnRemove";
			this.btnRemove.Size = new System.Drawing.Size(26, 23);
			this.btnRemove.TabIndex = 2;
			this.btnRemove.UseVisualStyleBackColor = true;
			this.btnRemove.Click += new System.EventHandler(this.btnRemove_Click);
			this.label1.AutoSize = true;
			this.label1.BackColor = System.Drawing.Color.Transparent;
			this.label1.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label1.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label1.Location = new System.Drawing.Point(7, 58);
			this.label1.Name = "label1";
			this.label1.Size = new System.Drawing.Size(73, 13);
			this.label1.TabIndex = 3;
			this.label1.Text = "Dữ liệu nguồn";
			this.label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.label2.AutoSize = true;
			this.label2.BackColor = System.Drawing.Color.Transparent;
			this.label2.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.label2.ForeColor = System.Drawing.SystemColors.ControlText;
			this.label2.Location = new System.Drawing.Point(272, 58);
			this.label2.Name = "label2";
			this.label2.Size = new System.Drawing.Size(105, 13);
			this.label2.TabIndex = 3;
			this.label2.Text = "Các bảng được chọn";
			this.label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.btnClearList.BackColor = System.Drawing.SystemColors.ActiveCaptionText;
			this.btnClearList.Location = new System.Drawing.Point(383, 52);
			this.btnClearList.Name = "btnClearList";
			this.btnClearList.Size = new System.Drawing.Size(103, 24);
			this.btnClearList.TabIndex = 4;
			this.btnClearList.Text = "Bỏ chọn tất cả";
			this.btnClearList.UseVisualStyleBackColor = false;
			this.btnClearList.Click += new System.EventHandler(this.btnClearList_Click);
			this.statusStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.toolStripStatusLabel1,
									this.toolStripStatusLabel2});
			this.statusStrip1.Location = new System.Drawing.Point(0, 477);
			this.statusStrip1.Name = "statusStrip1";
			this.statusStrip1.Size = new System.Drawing.Size(700, 22);
			this.statusStrip1.TabIndex = 21;
			this.statusStrip1.Text = "statusStrip1";
			this.toolStripStatusLabel1.Name = "toolStripStatusLabel1";
			this.toolStripStatusLabel1.Size = new System.Drawing.Size(79, 17);
			this.toolStripStatusLabel1.Text = "Not Connected";
			this.toolStripStatusLabel2.Name = "toolStripStatusLabel2";
			this.toolStripStatusLabel2.Size = new System.Drawing.Size(85, 17);
			this.toolStripStatusLabel2.Text = "Database: None";
			this.toolStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.TSConnect,
									this.toolStripSeparator2,
									this.TSRun,
									this.TSPause,
									this.TSStop,
									this.toolStripSplitButton1,
									this.toolStripShowData,
									this.toolStripDelete,
									this.toolStripSeparator5,
									this.toolStripButton1,
									this.toolStripButton2,
									this.toolStripButton3});
			this.toolStrip1.Location = new System.Drawing.Point(0, 24);
			this.toolStrip1.Name = "toolStrip1";
			this.toolStrip1.Size = new System.Drawing.Size(700, 25);
			this.toolStrip1.TabIndex = 22;
			this.toolStrip1.Text = "toolStrip1";
			this.TSConnect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.TSConnect.Image = global::VietFontConverter.Properties.Resources.connectDb1;
			this.TSConnect.ImageTransparentColor = System.Drawing.Color.White;
			this.TSConnect.Name = "TSConnect";
			this.TSConnect.Size = new System.Drawing.Size(23, 22);
			this.TSConnect.Text = "Kết nối Database";
			this.TSConnect.Click += new System.EventHandler(this.btnConnect_Click);
			this.toolStripSeparator2.Name = "toolStripSeparator2";
			this.toolStripSeparator2.Size = new System.Drawing.Size(6, 25);
			this.TSRun.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.TSRun.Image = global::VietFontConverter.Properties.Resources.play;
			this.TSRun.ImageTransparentColor = System.Drawing.Color.Magenta;
			this.TSRun.Name = "TSRun";
			this.TSRun.Size = new System.Drawing.Size(23, 22);
			this.TSRun.Text = "Chuyển mã (F5)";
			this.TSRun.Click += new System.EventHandler(this.btnBegin_Click);
			this.TSPause.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.TSPause.Enabled = false;
			this.TSPause.Image = global::VietFontConverter.Properties.Resources.pause;
			this.TSPause.ImageTransparentColor = System.Drawing.Color.Magenta;
			this.TSPause.Name = "TSPause";
			this.TSPause.Size = new System.Drawing.Size(23, 22);
			this.TSPause.Text = "Tạm dừng";
			this.TSPause.Click += new System.EventHandler(this.btnPause_Click);
			this.TSStop.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.TSStop.Enabled = false;
			this.TSStop.Image = global::VietFontConverter.Properties.Resources.stop2;
			this.TSStop.ImageTransparentColor = System.Drawing.Color.Magenta;
			this.TSStop.Name = "TSStop";
			this.TSStop.Size = new System.Drawing.Size(23, 22);
			this.TSStop.Text = "Ngưng chuyển mã";
			this.TSStop.Click += new System.EventHandler(this.btnStop_Click);
			this.toolStripSplitButton1.Name = "toolStripSplitButton1";
			this.toolStripSplitButton1.Size = new System.Drawing.Size(6, 25);
			this.toolStripShowData.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.toolStripShowData.Enabled = false;
			this.toolStripShowData.Image = global::VietFontConverter.Properties.Resources._261;
			this.toolStripShowData.ImageTransparentColor = System.Drawing.Color.White;
			this.toolStripShowData.Name = "toolStripShowData";
			this.toolStripShowData.Size = new System.Drawing.Size(23, 22);
			this.toolStripShowData.Text = "Xem dữ liệu của bảng";
			this.toolStripShowData.Click += new System.EventHandler(this.toolStripMenuItem1_Click);
			this.toolStripDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.toolStripDelete.Enabled = false;
			this.toolStripDelete.Image = global::VietFontConverter.Properties.Resources.DELETE;
			this.toolStripDelete.ImageTransparentColor = System.Drawing.Color.White;
			this.toolStripDelete.Name = "toolStripDelete";
			this.toolStripDelete.Size = new System.Drawing.Size(23, 22);
			this.toolStripDelete.Text = "Loại bỏ bạn được chọn";
			this.toolStripDelete.Click += new System.EventHandler(this.removeToolStripMenuItem_Click);
			this.toolStripSeparator5.Name = "toolStripSeparator5";
			this.toolStripSeparator5.Size = new System.Drawing.Size(6, 25);
			this.toolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.toolStripButton1.Image = global::VietFontConverter.Properties.Resources.About;
			this.toolStripButton1.ImageTransparentColor = System.Drawing.Color.White;
			this.toolStripButton1.Name = "toolStripButton1";
			this.toolStripButton1.Size = new System.Drawing.Size(23, 22);
			this.toolStripButton1.Text = "Thông tin phần mềm";
			this.toolStripButton1.Click += new System.EventHandler(this.btnAbout_Click);
			this.toolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.toolStripButton2.Image = global::VietFontConverter.Properties.Resources.Help;
			this.toolStripButton2.ImageTransparentColor = System.Drawing.Color.White;
			this.toolStripButton2.Name = "toolStripButton2";
			this.toolStripButton2.Size = new System.Drawing.Size(23, 22);
			this.toolStripButton2.Text = "Hướng dẫn sử dụng";
			this.toolStripButton2.Click += new System.EventHandler(this.HelpToolStripMenuItem_Click);
			this.toolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image;
			this.toolStripButton3.Image = global::VietFontConverter.Properties.Resources.web;
			this.toolStripButton3.ImageTransparentColor = System.Drawing.Color.White;
			this.toolStripButton3.Name = "toolStripButton3";
			this.toolStripButton3.Size = new System.Drawing.Size(23, 22);
			this.toolStripButton3.Text = "Vào website";
			this.toolStripButton3.Click += new System.EventHandler(this.websiteToolStripMenuItem_Click);
			this.menuStrip1.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.databaseToolStripMenuItem,
									this.toolStripMenuItem2,
									this.convertingToolStripMenuItem,
									this.helpToolStripMenuItem});
			this.menuStrip1.Location = new System.Drawing.Point(0, 0);
			this.menuStrip1.Name = "menuStrip1";
			this.menuStrip1.Size = new System.Drawing.Size(700, 24);
			this.menuStrip1.TabIndex = 23;
			this.menuStrip1.Text = "menuStrip1";
			this.databaseToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.ConnectiDatabaseToolStripMenuItem,
									this.toolStripMenuItem3,
									this.toolStripSeparator4,
									this.exitToolStripMenuItem});
			this.databaseToolStripMenuItem.Name = "databaseToolStripMenuItem";
			this.databaseToolStripMenuItem.Size = new System.Drawing.Size(85, 20);
			this.databaseToolStripMenuItem.Text = "&Dữ liệu nguồn";
			this.ConnectiDatabaseToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.connectDb1;
			this.ConnectiDatabaseToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White;
			this.ConnectiDatabaseToolStripMenuItem.Name = "ConnectiDatabaseToolStripMenuItem";
			this.ConnectiDatabaseToolStripMenuItem.Size = new System.Drawing.Size(156, 22);
			this.ConnectiDatabaseToolStripMenuItem.Text = "&Kết nối Database";
			this.ConnectiDatabaseToolStripMenuItem.Click += new System.EventHandler(this.btnConnect_Click);
			this.toolStripMenuItem3.Enabled = false;
			this.toolStripMenuItem3.Name = "toolStripMenuItem3";
			this.toolStripMenuItem3.Size = new System.Drawing.Size(156, 22);
			this.toolStripMenuItem3.Text = "&Xem lược đồ";
			this.toolStripMenuItem3.Click += new System.EventHandler(this.btnShema_Click);
			this.toolStripSeparator4.Name = "toolStripSeparator4";
			this.toolStripSeparator4.Size = new System.Drawing.Size(153, 6);
			this.exitToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.DELETE;
			this.exitToolStripMenuItem.Name = "exitToolStripMenuItem";
			this.exitToolStripMenuItem.ShortcutKeys = ((System.Windows.Forms.Keys)((System.Windows.Forms.Keys.F4 | System.Windows.Forms.Keys.Alt)));
			this.exitToolStripMenuItem.Size = new System.Drawing.Size(156, 22);
			this.exitToolStripMenuItem.Text = "&Exit";
			this.exitToolStripMenuItem.Click += new System.EventHandler(this.btnExit_Click);
			this.toolStripMenuItem2.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.showDataToolStripMenuItem,
									this.removeFromListToolStripMenuItem});
			this.toolStripMenuItem2.Name = "toolStripMenuItem2";
			this.toolStripMenuItem2.Size = new System.Drawing.Size(43, 20);
			this.toolStripMenuItem2.Text = "&Bảng";
			this.showDataToolStripMenuItem.Enabled = false;
			this.showDataToolStripMenuItem.Image = ((System.Drawing.Image)(resources.GetObject("showDataToolStripMenuItem.Image")));
			this.showDataToolStripMenuItem.Name = "showDataToolStripMenuItem";
			this.showDataToolStripMenuItem.Size = new System.Drawing.Size(195, 22);
			this.showDataToolStripMenuItem.Text = "&Xem dữ liệu";
			this.showDataToolStripMenuItem.Click += new System.EventHandler(this.toolStripMenuItem1_Click);
			this.removeFromListToolStripMenuItem.Enabled = false;
			this.removeFromListToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.DELETE;
			this.removeFromListToolStripMenuItem.Name = "removeFromListToolStripMenuItem";
			this.removeFromListToolStripMenuItem.Size = new System.Drawing.Size(195, 22);
			this.removeFromListToolStripMenuItem.Text = "&Loại bỏ ra khỏi danh sách";
			this.removeFromListToolStripMenuItem.Click += new System.EventHandler(this.removeToolStripMenuItem_Click);
			this.convertingToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.ToolStripMenuItemBegin});
			this.convertingToolStripMenuItem.Name = "convertingToolStripMenuItem";
			this.convertingToolStripMenuItem.Size = new System.Drawing.Size(73, 20);
			this.convertingToolStripMenuItem.Text = "&Chuyển mã";
			this.ToolStripMenuItemBegin.Image = global::VietFontConverter.Properties.Resources.play;
			this.ToolStripMenuItemBegin.Name = "ToolStripMenuItemBegin";
			this.ToolStripMenuItemBegin.ShortcutKeys = System.Windows.Forms.Keys.F5;
			this.ToolStripMenuItemBegin.Size = new System.Drawing.Size(185, 22);
			this.ToolStripMenuItemBegin.Text = "&Bắt đầu chuyển mã";
			this.ToolStripMenuItemBegin.Click += new System.EventHandler(this.btnBegin_Click);
			this.helpToolStripMenuItem.DropDownItems.AddRange(new System.Windows.Forms.ToolStripItem[] {
									this.HelpContentToolStripMenuItem,
									this.toolStripSeparator1,
									this.RegisttoolStripMenuItem,
									this.toolStripMenuItem5,
									this.AboutToolStripMenuItem,
									this.websiteToolStripMenuItem,
									this.toolStripMenuItem_CheckNewVersion});
			this.helpToolStripMenuItem.Name = "helpToolStripMenuItem";
			this.helpToolStripMenuItem.Size = new System.Drawing.Size(58, 20);
			this.helpToolStripMenuItem.Text = "&Trợ giúp";
			this.HelpContentToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.Help;
			this.HelpContentToolStripMenuItem.Name = "HelpContentToolStripMenuItem";
			this.HelpContentToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1;
			this.HelpContentToolStripMenuItem.Size = new System.Drawing.Size(188, 22);
			this.HelpContentToolStripMenuItem.Text = "&Hướng dẫn sử dụng";
			this.HelpContentToolStripMenuItem.Click += new System.EventHandler(this.HelpToolStripMenuItem_Click);
			this.toolStripSeparator1.Name = "toolStripSeparator1";
			this.toolStripSeparator1.Size = new System.Drawing.Size(185, 6);
			this.RegisttoolStripMenuItem.Name = "RegisttoolStripMenuItem";
			this.RegisttoolStripMenuItem.Size = new System.Drawing.Size(188, 22);
			this.RegisttoolStripMenuItem.Text = "Đăng ký";
			this.RegisttoolStripMenuItem.Visible = false;
			this.RegisttoolStripMenuItem.Click += new System.EventHandler(this.RegisttoolStripMenuItem_Click);
			this.toolStripMenuItem5.Name = "toolStripMenuItem5";
			this.toolStripMenuItem5.Size = new System.Drawing.Size(185, 6);
			this.AboutToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.About;
			this.AboutToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.White;
			this.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem";
			this.AboutToolStripMenuItem.Size = new System.Drawing.Size(188, 22);
			this.AboutToolStripMenuItem.Text = "&Thông tin phần mềm";
			this.AboutToolStripMenuItem.Click += new System.EventHandler(this.btnAbout_Click);
			this.websiteToolStripMenuItem.Image = global::VietFontConverter.Properties.Resources.web;
			this.websiteToolStripMenuItem.Name = "websiteToolStripMenuItem";
			this.websiteToolStripMenuItem.Size = new System.Drawing.Size(188, 22);
			this.websiteToolStripMenuItem.Text = "&Website";
			this.websiteToolStripMenuItem.Click += new System.EventHandler(this.websiteToolStripMenuItem_Click);
			this.toolStripMenuItem_CheckNewVersion.Name = "toolStripMenuItem_CheckNewVersion";
			this.toolStripMenuItem_CheckNewVersion.Size = new System.Drawing.Size(188, 22);
			this.toolStripMenuItem_CheckNewVersion.Text = "Kiểm tra phiên bản mới";
			this.toolStripMenuItem_CheckNewVersion.Click += new System.EventHandler(this.toolStripMenuItem_CheckNewVersion_Click);
			this.progConv.Location = new System.Drawing.Point(7, 74);
			this.progConv.Maximum = 0;
			this.progConv.Name = "progConv";
			this.progConv.Size = new System.Drawing.Size(663, 18);
			this.progConv.TabIndex = 24;
			this.timer1.Interval = 200;
			this.timer1.Tick += new System.EventHandler(this.timer1_Tick);
			this.lbProgress.AutoSize = true;
			this.lbProgress.BackColor = System.Drawing.Color.Transparent;
			this.lbProgress.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lbProgress.ForeColor = System.Drawing.SystemColors.ControlText;
			this.lbProgress.Location = new System.Drawing.Point(5, 58);
			this.lbProgress.Name = "lbProgress";
			this.lbProgress.Size = new System.Drawing.Size(100, 13);
			this.lbProgress.TabIndex = 3;
			this.lbProgress.Text = "Record progressing";
			this.lbProgress.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lbProgress.Visible = false;
			this.lbProgressTable.AutoSize = true;
			this.lbProgressTable.BackColor = System.Drawing.Color.Transparent;
			this.lbProgressTable.Font = new System.Drawing.Font("Tahoma", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			this.lbProgressTable.ForeColor = System.Drawing.SystemColors.ControlText;
			this.lbProgressTable.Location = new System.Drawing.Point(6, 18);
			this.lbProgressTable.Name = "lbProgressTable";
			this.lbProgressTable.Size = new System.Drawing.Size(92, 13);
			this.lbProgressTable.TabIndex = 3;
			this.lbProgressTable.Text = "Table progressing";
			this.lbProgressTable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
			this.lbProgressTable.Visible = false;
			this.progTotal.Location = new System.Drawing.Point(7, 34);
			this.progTotal.Maximum = 0;
			this.progTotal.Name = "progTotal";
			this.progTotal.Size = new System.Drawing.Size(663, 18);
			this.progTotal.TabIndex = 24;
			this.timer2.Interval = 1000;
			this.timer2.Tick += new System.EventHandler(this.timer2_Tick);
			this.groupBox1.BackColor = System.Drawing.Color.Transparent;
			this.groupBox1.BackgroundImage = global::VietFontConverter.Properties.Resources.De7177;
			this.groupBox1.Controls.Add(this.lbProgressTable);
			this.groupBox1.Controls.Add(this.progTotal);
			this.groupBox1.Controls.Add(this.progConv);
			this.groupBox1.Controls.Add(this.lbProgress);
			this.groupBox1.Location = new System.Drawing.Point(10, 365);
			this.groupBox1.Name = "groupBox1";
			this.groupBox1.Size = new System.Drawing.Size(682, 105);
			this.groupBox1.TabIndex = 25;
			this.groupBox1.TabStop = false;
			this.groupBox1.Text = "Tiến trình chuyển mã CSDL";
			this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
			this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			this.BackgroundImage = global::VietFontConverter.Properties.Resources.De7177;
			this.ClientSize = new System.Drawing.Size(700, 499);
			this.Controls.Add(this.toolStrip1);
			this.Controls.Add(this.groupBox1);
			this.Controls.Add(this.statusStrip1);
			this.Controls.Add(this.menuStrip1);
			this.Controls.Add(this.lvSelTbl);
			this.Controls.Add(this.btnClearList);
			this.Controls.Add(this.btnRemove);
			this.Controls.Add(this.trvDataSource);
			this.Controls.Add(this.label1);
			this.Controls.Add(this.btnAdd);
			this.Controls.Add(this.label2);
			this.Controls.Add(this.groupBox3);
			this.Controls.Add(this.groupBox2);
			this.Controls.Add(this.chkClipboard);
			this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
			this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
			this.MainMenuStrip = this.menuStrip1;
			this.MaximizeBox = false;
			this.Name = "frmMain";
			this.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			this.Text = "Viet-font converter for database 1.1";
			this.DoubleClick += new System.EventHandler(this.btnShema_Click);
			this.Load += new System.EventHandler(this.frmMain_Load);
			this.groupBox2.ResumeLayout(false);
			this.groupBox2.PerformLayout();
			this.groupBox3.ResumeLayout(false);
			this.groupBox3.PerformLayout();
			this.contextMenuStrip1.ResumeLayout(false);
			this.statusStrip1.ResumeLayout(false);
			this.statusStrip1.PerformLayout();
			this.toolStrip1.ResumeLayout(false);
			this.toolStrip1.PerformLayout();
			this.menuStrip1.ResumeLayout(false);
			this.menuStrip1.PerformLayout();
			this.groupBox1.ResumeLayout(false);
			this.groupBox1.PerformLayout();
			this.ResumeLayout(false);
			this.PerformLayout();
		}
		#endregion

		/// <summary>
		/// SingletonMemory is read again on each call, so the title and menu state follow its
		/// current values.
		/// </summary>
		private void InitAppSetting()
		{
			// Replaces the designer's title with the one held by SingletonMemory.
			Text = SingletonMemory.GetInstance().AppTitle;
			// Once registered, the menu item that opens the license dialog is disabled.
			if (SingletonMemory.GetInstance().IsRegistered)
			{
				// The designer hides this menu item, so enabling or disabling it here does not by
				// itself make it visible.
				RegisttoolStripMenuItem.Enabled = false;
			}
			else
			{
				RegisttoolStripMenuItem.Enabled = true;
			}
		}
	}
	
}
