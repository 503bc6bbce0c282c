/*
 * Carries a mouse position and source object for mouse events, and the button subclass adds a
 * Handled flag.
 */
using System;

namespace Infragistics.Portable.Input
{
	/// <summary>
	/// Provides data for mouse events.
	/// </summary>
	public class MouseEventArgs : EventArgs
    {
        public Point Position { get; set; }

        public object OriginalSource { get; set; }

        public Point GetPosition( Components.UI.UIElement relativeTo )
        {
             // The relativeTo argument is not used, so every caller gets Position exactly as
             // stored.
             return Position;
        }
    }

    public class MouseButtonEventArgs : MouseEventArgs
    {
        public bool Handled { get; set; }
    }
}
