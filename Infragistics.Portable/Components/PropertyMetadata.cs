namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Property metadata
	/// </summary>
	public class PropertyMetadata
	{
		/// <summary>
		/// The default value
		/// </summary>
		private object _defaultValue;
		/// <summary>
		/// The property changed callback
		/// </summary>
		private PropertyChangedCallback _propertyChangedCallback;

		/// <summary>
		/// Gets or sets the default value.
		/// </summary>
		/// <value>The default value.</value>
		public object DefaultValue { get { return _defaultValue; } set { _defaultValue = value; } }
		/// <summary>
		/// Gets or sets the property changed callback.
		/// </summary>
		/// <value>The property changed callback.</value>
		public PropertyChangedCallback PropertyChangedCallback { get { return _propertyChangedCallback; } set { _propertyChangedCallback = value; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="PropertyMetadata"/> class.
		/// </summary>
		/// <param name="defaultValue">The default value.</param>
		public PropertyMetadata(object defaultValue)
		{
			DefaultValue = defaultValue;
			// Without a callback, DependencyProperty.HasCallback is false for this metadata.
			this.PropertyChangedCallback = null;
		}
		/// <summary>
		/// Initializes a new instance of the <see cref="PropertyMetadata"/> class.
		/// </summary>
		/// <param name="propertyChangedCallback">The property changed callback.</param>
		public PropertyMetadata(PropertyChangedCallback propertyChangedCallback)
		{
			DefaultValue = null;
			// The default value is null here, which may not suit value-type properties.
			this.PropertyChangedCallback = propertyChangedCallback;
		}
		/// <summary>
		/// Initializes a new instance of the <see cref="PropertyMetadata"/> class.
		/// </summary>
		/// <param name="defaultValue">The default value.</param>
		/// <param name="propertyChangedCallback">The property changed callback.</param>
		public PropertyMetadata(object defaultValue, PropertyChangedCallback propertyChangedCallback)
		{
			DefaultValue = defaultValue;
			this.PropertyChangedCallback = propertyChangedCallback;
		}
	}
}
