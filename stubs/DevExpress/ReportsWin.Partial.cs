// Stand-in for DevExpress.XtraEditors.XtraMessageBox, the members that the DevExpress parts
// (006's spell checker) call beyond App's: the message box with an owner, icon and default button.
using System.Windows.Forms;

namespace DevExpress.XtraEditors
{
    public static partial class XtraMessageBox
    {
        public static DialogResult Show(IWin32Window owner, string text, string caption, MessageBoxButtons buttons, MessageBoxIcon icon, MessageBoxDefaultButton defaultButton)
            => MessageBox.Show(owner, text, caption, buttons, icon, defaultButton);
    }
}
