using System;
using System.Collections.Generic;
using ConvertDB.vnConvert;

namespace ConvertDB.Common
{
    /// <summary>
    /// Thông tin cho việc chuyển mã: mã nguồn, mã đích, kiểu chữ và các bảng được chọn
    /// </summary>
    public class ConvertInfo
    {
        /// <summary>"DB" khi chuyển mã CSDL, "CB" khi chuyển mã Clipboard</summary>
        public string ConvType = "";
        public FontIndex MaNguon = FontIndex.Unknow;
        public FontIndex MaDich = FontIndex.UNI;
        public FontCase CharCase = FontCase.Normal;
        /// <summary>Nhận dạng mã nguồn tự động</summary>
        public bool TuDong;

        readonly List<string> tables = new List<string>();

        public int TableCount
        {
            get { return tables.Count; }
        }

        public string Tables(int i)
        {
            return tables[i];
        }

        public void AddTable(string name)
        {
            tables.Add(name);
        }

        public void TablesClear()
        {
            tables.Clear();
        }
    }
}
