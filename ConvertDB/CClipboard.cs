using System;
using System.Windows.Forms;
using ConvertDB.Common;

namespace ConvertDB.vnConvert
{
    /// <summary>
    /// Loại dữ liệu đã chuyển mã trong Clipboard
    /// </summary>
    public enum ClipboardType { Unknow, Text, RTF, HTML }

    /// <summary>
    /// Chuyển mã văn bản trong Clipboard (chỉ văn bản thuần)
    /// </summary>
    public class CClipboard
    {
        readonly ConvertInfo info;

        public CClipboard(ConvertInfo cv)
        {
            info = cv;
        }

        /// <summary>
        /// Chuyển văn bản trong Clipboard từ MaNguon sang MaDich và đặt lại vào Clipboard.
        /// </summary>
        public ClipboardType ConvertClipboard()
        {
            if (!Clipboard.ContainsText()) return ClipboardType.Unknow;
            string s = Clipboard.GetText();
            ConvertFont cf = new ConvertFont();
            cf.CharCase = info.CharCase;
            if (cf.Convert(ref s, info.MaNguon, info.MaDich))
                Clipboard.SetText(s);
            return ClipboardType.Text;
        }

        /// <summary>
        /// Mã của văn bản trong Clipboard: FontIndex.Empty khi không có văn bản, Unknow khi không nhận ra.
        /// </summary>
        public static int FontInClipboard()
        {
            string s = Clipboard.ContainsText() ? Clipboard.GetText() : "";
            return (int)ConvertFont.Detect(s);
        }
    }
}
