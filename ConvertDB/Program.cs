// ConvertDB's start: the font converter is a program of its own (frmMain's Exit ends it); App's
// tools menu starts it as a process of its own.
using System;
using System.Windows.Forms;

namespace ConvertDB.VietFontConverter
{
    static class Program
    {
        [STAThread]
        static void Main()
        {
            Application.EnableVisualStyles();
            Application.Run(new frmMain());
        }
    }
}
