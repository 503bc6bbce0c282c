namespace Infragistics.Portable.Components.UI
{
	public enum Visibility
	{
		Visible,
		Collapsed
	}

	public enum HorizontalAlignment
	{
		Left,
		Center,
		Right,
		Stretch
	}

	public enum VerticalAlignment
	{
		Top,
		Center,
		Bottom,
		Stretch
	}

	/// <summary>
	/// A named look that an element refers to; it carries no setters of its own.
	/// </summary>
	public class Style
	{
	}
}
