using System;
using System.Windows.Forms;

namespace ConvertDB.Common
{
    /// <summary>
    /// Hộp thông báo của chương trình
    /// </summary>
    public static class Msg
    {
        public static DialogResult show(string text)
        {
            return show(text, "Thông báo");
        }

        public static DialogResult show(string text, string caption)
        {
            return MessageBox.Show(text, caption);
        }

        public static DialogResult show(string text, string caption, MessageBoxButtons buttons)
        {
            return MessageBox.Show(text, caption, buttons);
        }

        public static DialogResult show(string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon)
        {
            return MessageBox.Show(text, caption, buttons, icon);
        }
    }
}
