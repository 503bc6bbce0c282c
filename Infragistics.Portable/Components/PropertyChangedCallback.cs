namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Called by DependencyObject.SetValue after the new value is stored.
	/// </summary>
	public delegate void PropertyChangedCallback(DependencyObject sender, DependencyPropertyChangedEventArgs e);
}
