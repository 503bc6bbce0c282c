/*
 * Adds nothing to Panel; it inherits Panel's owned children collection.
 */
namespace Infragistics.Portable.Components.UI.Controls
{
    public class Canvas : Panel
    {
        public Canvas()
        {
        }
    }
}
