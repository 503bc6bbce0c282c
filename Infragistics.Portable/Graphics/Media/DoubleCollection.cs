using System;
using System.ComponentModel;
using System.ComponentModel.Design.Serialization;
using System.Collections.Generic;
using System.Globalization;
using System.Text;
using System.Reflection;


using System.Drawing.Design;
using System.Linq;
using Infragistics.Portable;



namespace Infragistics.Portable.Graphics.Media
{
	/// <summary>
	/// Represents a collection of double values
	/// </summary>
	[Serializable]
	[Editor("Infragistics.Win.DataVisualization.DoubleCollectionEditor, Fensarix.Win.v15.1.Design, Version=15.1.20151.1000, Culture=neutral, PublicKeyToken=7dd5c3163f2cd0cb", typeof(UITypeEditor))]
	[TypeConverter(typeof(DoubleCollection.DoubleCollectionTypeConverter))]
	public class DoubleCollection : List<double>
	{
		/// <summary>
		/// Initializes a new instance of the <see cref="DoubleCollection"/> class.
		/// </summary>
		public DoubleCollection()
			: base()
        {
        }

		/// <summary>
		/// Initializes a new instance of the <see cref="DoubleCollection"/> class.
		/// </summary>
		/// <param name="values">The values.</param>
		public DoubleCollection(double[] values)
			: base()
		{
			// A null array gives an empty collection, which Parse produces for an empty string.
			if (values != null)
				this.AddRange(values);
		}

		#region DoubleCollection TypeConverter
		/// <summary>
		/// Defines the DoubleCollectionTypeConverter class
		/// </summary>
		internal class DoubleCollectionTypeConverter : TypeConverter
		{
			/// <summary>
			/// The precision
			/// </summary>
			private const int PRECISION = 2;
			#region ConvertTo
			/// <summary>
			/// Returns whether this converter can convert the object to the specified type, using the specified context.
			/// </summary>
			/// <param name="context">An <see cref="T:System.ComponentModel.ITypeDescriptorContext" /> that provides a format context. You can use this object to get additional information about the environment this converter is being invoked from. This may be <null
			/// /> , so you should never rely on finding specific information in this parameter.</param>
			/// <param name="destinationType">A <see cref="T:System.Type" /> that represents the type you want to convert to.</param>
			/// <returns>
			/// true if this converter can perform the conversion; otherwise, false.
			/// </returns>
			public override bool CanConvertTo(
										ITypeDescriptorContext context,
										System.Type destinationType)
			{
				// InstanceDescriptor support lets the designer emit a call to the double[]
				// constructor.
				return destinationType == typeof(string) ||
					destinationType == typeof(InstanceDescriptor) ||
					base.CanConvertTo(context, destinationType);
			}

			/// <summary>
			/// Converts the given value object to the specified type, using the specified context and culture information.
			/// </summary>
			/// <param name="context">An <see cref="T:System.ComponentModel.ITypeDescriptorContext" /> that provides a format context. You can use this object to get additional information about the environment this converter is being invoked from. This may be <null
			/// /> , so you should never rely on finding specific information in this parameter.</param>
			/// <param name="culture">A <see cref="T:System.Globalization.CultureInfo" />. If <null
			/// /> is passed, the current culture is assumed.</param>
			/// <param name="value">The <see cref="T:System.Object" /> to convert.</param>
			/// <param name="destinationType">The <see cref="T:System.Type" /> to convert the <paramref name="value" /> parameter to.</param>
			/// <returns>
			/// An <see cref="T:System.Object" /> that represents the converted value.
			/// </returns>
			/// <exception cref="T:System.NotSupportedException">The conversion cannot be performed.</exception>
			public override object ConvertTo(
									ITypeDescriptorContext context,
									CultureInfo culture,
									object value,
									System.Type destinationType)
			{
				DoubleCollection doubleCollection = value as DoubleCollection;
				if (doubleCollection != null)
				{
					if (destinationType == typeof(InstanceDescriptor))
					{
						// Relies on the public DoubleCollection(double[]) constructor; removing it
						// drops to the base conversion.
						ConstructorInfo ci = typeof(DoubleCollection).GetConstructor(new Type[] { typeof(double[]) });
						if (ci != null)
						{
							object[] args = new object[] { doubleCollection.ToArray() };
							return new InstanceDescriptor(ci, args);
						}
					}
					else if (destinationType == typeof(string))
					{
						// An empty collection becomes an empty string, which ConvertFrom reads
						// back as an empty collection.
						int count = doubleCollection.Count;
						if (count == 0)
						{
							return string.Empty;
						}
						else
						{
							string seperator = Separator;
							// Values are joined with the culture list separator plus a space, e.g.
							// "1.5, 2" under a comma separator.
							seperator = string.Format("{0} ", seperator);
							StringBuilder converted = new StringBuilder();
							int j = count - 1;
							for (int i = 0; i <= j; i++)
							{
								// Rounds to two places, so 1.236 is written as 1.24 and the round
								// trip is lossy.
								double val = Math.Round(doubleCollection[i], PRECISION);
								// Numbers are formatted with the current culture, matching the
								// current-culture parse below.
								converted.Append(val);
								if (i < j)
								{
									converted.Append(seperator);
								}
							}
							return converted.ToString();
						}
					}
				}
				return base.ConvertTo(context, culture, value, destinationType);
			}
			#endregion // ConvertTo

			#region CanConvertFrom

			/// <summary>
			/// Determines whether this instance [can convert from] the specified context.
			/// </summary>
			/// <param name="context">The <see cref="ITypeDescriptorContext"/> that provides a format context.</param>
			/// <param name="sourceType">Type of the source.</param>
			/// <returns><c>true</c> if this instance [can convert from] the specified context; otherwise, <c>false</c>.</returns>
			public override bool CanConvertFrom(ITypeDescriptorContext context, System.Type sourceType)
			{
				return sourceType == typeof(string) || base.CanConvertFrom(context, sourceType);
			}

			#endregion // CanConvertFrom

			#region ConvertFrom

			/// <summary>
			/// Converts from.
			/// </summary>
			/// <param name="context">The <see cref="ITypeDescriptorContext"/> that provides a format context.</param>
			/// <param name="culture">The <see cref="CultureInfo"/> object. If a <c>null</c> reference (<c>Nothing</c> in Visual Basic) is passed, the current culture is assumed.</param>
			/// <param name="value">The value.</param>
			/// <returns>Object.</returns>
			public override object ConvertFrom(ITypeDescriptorContext context, CultureInfo culture, object value)
			{
				string stringValue = value as string;
				if (stringValue != null)
				{
					double[] doubleArray = Parse(stringValue);
					return new DoubleCollection(doubleArray);
				}

				return base.ConvertFrom(context, culture, value);
			}

			/// <summary>
			/// Parses the specified s.
			/// </summary>
			/// <param name="s">The s.</param>
			/// <returns>The parsed values.</returns>
			private static double[] Parse(string s)
			{
				if (string.IsNullOrEmpty(s))
				{
					return null;
				}
				string seperator = Separator;
				// Each character of the separator is a split point; the trailing space written by
				// ConvertTo stays on the pieces and double.TryParse accepts it.
				string[] split = s.Split(seperator.ToCharArray());
				if (split != null && split.Length > 0)
				{
					List<double> ret = new List<double>(split.Length);
					foreach (string str in split)
					{
						double result = 0.0;
						int intResult = 0;
						// Pieces that parse neither way are skipped silently, so "1;x;3" gives two
						// values under a ';' separator.
						if (double.TryParse(str, out result))
						{
							ret.Add(result);
						}
						else if (int.TryParse(str, out intResult))
						{
							ret.Add(intResult);
						}
					}
					return ret.ToArray();
				}
				return null;
			}

			/// <summary>
			/// Gets the separator.
			/// </summary>
			/// <value>The separator.</value>
			private static string Separator
			{
				get
				{
					// Tied to the current culture, so text saved under one culture may parse
					// differently under another.
					return CultureInfo.CurrentCulture.TextInfo.ListSeparator;
				}
			}
			#endregion
		}
		#endregion
	}
}
