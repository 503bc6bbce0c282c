using System;
using System.Collections.Generic;


namespace Infragistics.Portable.Components
{
	/// <summary>
	/// Collection of registered dependency properties
	/// </summary>
	public class DependencyPropertiesCollection
	{
		/// <summary>
		/// The dependency properties
		/// </summary>
		private Dictionary<object, object> _dependencyProperties;

		/// <summary>
		/// Created lazily on first access with no locking, so concurrent first calls may each build
		/// an instance.
		/// </summary>
		private static DependencyPropertiesCollection _instance;

		/// <summary>
		/// Gets the instance.
		/// </summary>
		/// <value>The instance.</value>
		public static DependencyPropertiesCollection Instance
		{
			get
			{
				if (_instance == null)
				{
					_instance = new DependencyPropertiesCollection();
				}
				return _instance;
			}
		}

		/// <summary>
		/// Prevents a default instance of the <see cref="DependencyPropertiesCollection"/> class from being created.
		/// </summary>
		private DependencyPropertiesCollection()
		{
			if (_dependencyProperties == null)
			{
				_dependencyProperties = new Dictionary<object, object>();
			}
		}

		/// <summary>
		/// Gets the property.
		/// </summary>
		/// <param name="key">The key.</param>
		/// <returns>DependencyProperty.</returns>
		public DependencyProperty GetProperty(string key)
		{
			object property;
			// A missing key leaves the value null, so the cast returns null rather than throwing.
			_dependencyProperties.TryGetValue(key, out property);
			return (DependencyProperty)property;
		}

		/// <summary>
		/// Register
		/// </summary>
		/// <param name="name">Property name</param>
		/// <param name="propertyType">Property type</param>
		/// <param name="ownerType">Type to register to</param>
		/// <param name="propertyMetadata">Additional metadata</param>
		/// <returns>DependencyProperty.</returns>
		public DependencyProperty Register(string name, Type propertyType, Type ownerType, PropertyMetadata propertyMetadata)
		{
			// A null ownerType throws on the key line below, after this property has already been
			// created.
			DependencyProperty property = new DependencyProperty(name, propertyType, propertyMetadata);
			// Indexer assignment overwrites a duplicate key instead of throwing; types with equal
			// short names in different namespaces share keys.
			_dependencyProperties[ownerType.Name + name] = property;
			return property;
		}
	}
}
