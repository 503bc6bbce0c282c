// Stand-in for Infragistics.Win.Misc: label, button and group box as their Windows Forms counterparts.
using System.Windows.Forms;

namespace Infragistics.Win.Misc
{
    public partial class UltraLabel : Label { }
    public partial class UltraButton : Button { }
    public partial class UltraGroupBox : GroupBox { }
}
