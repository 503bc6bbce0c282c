using System;
using System.IO;
using System.Net;
using System.Text;

namespace ConvertDB.Common
{
    /// <summary>
    /// Báo cáo chuyển mã: một đối tượng cho mỗi bảng, các trường tĩnh cho cả lần chuyển mã.
    /// Báo cáo được ghi ra reports.htm trong thư mục chương trình.
    /// </summary>
    public class ReportInfo
    {
        public string TableName = "";
        public string Error = "No";
        public string ErrorRowsNumber = "";
        public int TotalRows, ConvertedRows, VietDataRows, CurrentRow;
        public double TimeConvert;

        public static string Database = "", DataSource = "", MaNguon = "", MaDich = "";
        public static int TotalTable, CurrentTable, TotalRowsAllTable, TotalConvertedRows, TotalVietnameseRows;
        public static double TotalTime;
        /// <summary>false khi có lỗi; Accepted: người dùng cho chạy tiếp sau lỗi; Abort: dừng chuyển mã.</summary>
        public static bool Result = true, Accepted, Abort;

        static readonly StringBuilder html = new StringBuilder();

        public static string FileName
        {
            get { return Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "reports.htm"); }
        }

        static string H(object o)
        {
            return WebUtility.HtmlEncode(Convert.ToString(o));
        }

        public static void WriteReportHeader()
        {
            html.Length = 0;
            html.Append("<html><head><meta charset=\"utf-8\"><title>Báo cáo chuyển mã</title></head><body>")
                .AppendFormat("<h2>Báo cáo chuyển mã CSDL</h2><p>Cơ sở dữ liệu: {0} ({1})<br>Từ mã: {2} sang mã: {3}<br>Bắt đầu: {4}</p>",
                    H(Database), H(DataSource), H(MaNguon), H(MaDich), DateTime.Now)
                .Append("<table border=\"1\"><tr><th>#</th><th>Bảng</th><th>Số mẫu tin</th><th>Có tiếng Việt</th>")
                .Append("<th>Đã chuyển</th><th>Mẫu tin lỗi</th><th>Lỗi</th><th>Thời gian (giây)</th></tr>");
        }

        public void WriteReports(int index)
        {
            html.AppendFormat("<tr><td>{0}</td><td>{1}</td><td>{2}</td><td>{3}</td><td>{4}</td><td>{5}</td><td>{6}</td><td>{7:0.###}</td></tr>",
                index + 1, H(TableName), TotalRows, VietDataRows, ConvertedRows, H(ErrorRowsNumber.TrimStart(',', ' ')), H(Error), TimeConvert);
        }

        public static void EndReports(bool hasError, double seconds)
        {
            html.AppendFormat("</table><p>Tổng số mẫu tin: {0}<br>Có tiếng Việt: {1}<br>Đã chuyển: {2}<br>Thời gian: {3:0.###} giây<br>{4}</p></body></html>",
                TotalRowsAllTable, TotalVietnameseRows, TotalConvertedRows, seconds, hasError ? "Có lỗi xảy ra." : "Hoàn thành.");
            try
            {
                File.WriteAllText(FileName, html.ToString(), Encoding.UTF8);
            }
            catch (IOException) { }
            catch (UnauthorizedAccessException) { }
        }

        public static void Reset()
        {
            Result = true;
            Accepted = Abort = false;
            TotalTable = CurrentTable = TotalRowsAllTable = TotalConvertedRows = TotalVietnameseRows = 0;
            TotalTime = 0;
        }
    }
}
