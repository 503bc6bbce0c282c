using System;

using Infragistics.Portable.Runtime;

namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Defines the DependencyProperty class
	/// </summary>
	public class DependencyProperty
	{
		[DontObfuscate]
		internal readonly string _name;
		private readonly Type _propertyType;
		private readonly PropertyMetadata _propertyMetadata;
		internal readonly bool _hasCallback;

		/// <summary>
		/// Gets a value indicating whether this instance has callback.
		/// </summary>
		/// <value><c>true</c> if this instance has callback; otherwise, <c>false</c>.</value>
		public bool HasCallback { get { return _hasCallback; } }

		/// <summary>
		/// Initializes a new instance of the <see cref="DependencyProperty"/> class.
		/// </summary>
		/// <param name="name">The name.</param>
		/// <param name="propertyType">Type of the property.</param>
		/// <param name="propertyMetadata">The property metadata.</param>
		public DependencyProperty(string name, Type propertyType, PropertyMetadata propertyMetadata)
		{
			_name = name;
			_propertyType = propertyType;
			_propertyMetadata = propertyMetadata;
			// HasCallback is fixed here, so a callback set on the metadata after construction is
			// never reflected in it.
			if (_propertyMetadata != null && _propertyMetadata.PropertyChangedCallback != null)
			{
				_hasCallback = true;
			}
			else
			{
				_hasCallback = false;
			}
		}

		/// <summary>
		/// Gets the property metadata.
		/// </summary>
		/// <value>The property metadata.</value>
		public PropertyMetadata PropertyMetadata { get { return _propertyMetadata; } }

		/// <summary>
		/// Gets the type of the property.
		/// </summary>
		/// <value>The type of the property.</value>
		[DontObfuscate]
		public Type PropertyType { get { return _propertyType; } }

		/// <summary>
		/// Gets the name.
		/// </summary>
		/// <value>The name.</value>
		[DontObfuscate]
		public string Name { get { return _name; } }

		/// <summary>
		/// Register
		/// </summary>
		/// <param name="name">The name.</param>
		/// <param name="propertyType">Type of the property.</param>
		/// <param name="ownerType">Type of the owner.</param>
		/// <param name="propertyMetadata">The property metadata.</param>
		/// <returns>DependencyProperty.</returns>
		public static DependencyProperty Register(string name, Type propertyType, Type ownerType, PropertyMetadata propertyMetadata)
		{
			// A later registration with the same owner name and property name replaces the earlier
			// one in the shared registry.
			return DependencyPropertiesCollection.Instance.Register(name, propertyType, ownerType, propertyMetadata);
		}

		/// <summary>
		/// Queries the registered property.
		/// </summary>
		/// <param name="name">The name.</param>
		/// <param name="ownerType">Type of the owner.</param>
		/// <returns>DependencyProperty.</returns>
		public static DependencyProperty QueryRegisteredProperty(string name, Type ownerType)
		{
			// Stops the walk up the base type chain once object's null base is reached, so an
			// unregistered name yields null.
			if (ownerType == null)
				return null;
			// Keys are the owner's short type name joined directly to the property name, e.g.
			// "Brush" + "Fill" gives "BrushFill".
			var result = DependencyPropertiesCollection.Instance.GetProperty(ownerType.Name + name);
			if (result != null)
				return result;
			// Falls back to base types so a property registered on an ancestor is found from a
			// derived owner.
			return QueryRegisteredProperty(name, ownerType.BaseType);
		}

		/// <summary>
		/// The unset value
		/// </summary>
		public static readonly object UnsetValue = new UnsetValue();
	}

	/// <summary>
	/// Class UnsetValue.
	/// </summary>
	public class UnsetValue
	{ }
}
