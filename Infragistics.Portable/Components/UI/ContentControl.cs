/*
 * Extends Control with an untyped Content value and a DataTemplate for it; both are plain
 * auto-properties with no change notification.
 */
using Infragistics.Portable.Components.Data;
using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components.UI
{
    public class ContentControl : Control
    {
        [DontObfuscate]
        public object Content
        {
            get;
            set;
        }


        public DataTemplate ContentTemplate
        {
            get;
            set;
        }
    }
}
