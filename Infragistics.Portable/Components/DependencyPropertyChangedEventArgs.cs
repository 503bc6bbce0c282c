using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Class DependencyPropertyChangedEventArgs
	/// </summary>
	public class DependencyPropertyChangedEventArgs
	{
		/// <summary>
		/// The new value
		/// </summary>
		private object _newValue;

		/// <summary>
		/// The old value
		/// </summary>
		private object _oldValue;
		/// <summary>
		/// The property
		/// </summary>
		private DependencyProperty _property;

		/// <summary>
		/// Initializes a new instance of the <see cref="DependencyPropertyChangedEventArgs"/> class.
		/// </summary>
		/// <param name="dp">The dp.</param>
		/// <param name="newValue">The new value.</param>
		/// <param name="oldValue">The old value.</param>
		public DependencyPropertyChangedEventArgs(DependencyProperty dp, object newValue, object oldValue)
		{
			// The constructor order is new value then old value, the reverse of the usual old/new
			// order.
			_newValue = newValue;
			_oldValue = oldValue;
			// Property stays settable after construction, unlike the two values.
			_property = dp;
		}

		/// <summary>
		/// Gets or sets the property.
		/// </summary>
		/// <value>The property.</value>
		public DependencyProperty Property { get { return _property; } set { _property = value; } }
		/// <summary>
		/// Gets the new value.
		/// </summary>
		/// <value>The new value.</value>
		public object NewValue { get { return _newValue; } }
		/// <summary>
		/// Gets the old value.
		/// </summary>
		/// <value>The old value.</value>
		public object OldValue { get { return _oldValue; } }
	}
}
