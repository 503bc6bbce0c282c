/*
 * Helpers used by the flat-data descriptors. They read a property value from a data item by
 * reflection, convert values to DateTime, split a date into year, semester, quarter and month
 * name, and choose a default numeric display format. DateTime conversion shares one lazily created
 * DateTimeConverter, held in a static field.
 */
using System;
using System.Security;
using System.Globalization;
using System.ComponentModel;
using System.Reflection;

using Infragistics.Olap.Core;
using Infragistics.Olap.Core.FlatDataProvider;

namespace Infragistics.Olap.FlatData.Internal
{
    internal static class Utils
    {
        /// <summary>
        /// Created on first use by ToDateTime or CanConvertToDateTime, then reused by every later
        /// call.
        /// </summary>
        static DateTimeConverter dateTimeConverter = null;

        internal static string GetPropertyValue(Type dataType, object item, string property, out object value)
        {
            value = null;
            // The property must be a public property of dataType, because the lookup result is
            // used without a check.
            PropertyInfo property1 = dataType.GetProperty(property);
            value = property1.GetValue(item, null);
            // A null property value gives an empty string, while value stays null.
            if (value != null)
                return value.ToString();

            return string.Empty;
        }

        internal static void GetDateInfo(DateTime date, out int year, out int semester, out int quarter, out string monthName, IFormatProvider formatProvider = null)
        {
            year = date.Year;

            // Months 1-3 give quarter 1, 4-6 quarter 2, 7-9 quarter 3 and 10-12 quarter 4;
            // semester is 1 for the first two quarters and 2 for the rest. For example, August (8)
            // gives quarter 3 and semester 2.
            int month = date.Month;
            if (month < 4)
            {
                quarter = 1;
                semester = 1;
            }
            else if (month < 7)
            {
                quarter = 2;
                semester = 1;
            }
            else if (month < 10)
            {
                quarter = 3;
                semester = 2;
            }
            else
            {
                quarter = 4;
                semester = 2;
            }

            if (null == formatProvider)
                formatProvider = CultureInfo.CurrentCulture;

            var format = formatProvider.GetFormat(typeof(DateTimeFormatInfo)) as DateTimeFormatInfo;
            // MonthNames is zero-based, so month 1 reads index 0; the name follows the provider's
            // culture, or the current culture when no provider is given.
            monthName = format.MonthNames[month - 1];
        }

        internal static DateTime? ToDateTime(object value)
        {
            if (value is DateTime)
                return (DateTime)value;

            if (null == dateTimeConverter)
                dateTimeConverter = new DateTimeConverter();

            // A null value cannot be converted, so null is returned for it.
            if (null == value)
                return null;

            Type type = value.GetType();
            // A value whose type the converter cannot read gives null rather than an exception.
            if (!CanConvertToDateTime(type))
                return null;

            return (DateTime)dateTimeConverter.ConvertFrom(value);
        }

        internal static bool CanConvertToDateTime(Type type)
        {
            if (type == typeof(DateTime))
                return true;

            if (null == dateTimeConverter)
                dateTimeConverter = new DateTimeConverter();
            return dateTimeConverter.CanConvertFrom(type);
        }

        internal static bool IsNumericType(Type type)
        {
            return Infragistics.Olap.Core.FlatDataProvider.Utils.IsNumericType(type);
        }
        
        internal static string GetDefaultNumericFormat(Type type)
        {
            // Only numeric types get a format; null or non-numeric types get an empty string.
            if (null == type || !IsNumericType(type))
                return string.Empty;

            TypeCode typeCode = Type.GetTypeCode(type);
            switch (typeCode)
            {
                
                case TypeCode.Byte:
                case TypeCode.UInt16:
                case TypeCode.UInt32:
                case TypeCode.UInt64:
                case TypeCode.Int16:
                case TypeCode.Int32:
                case TypeCode.Int64:
                case TypeCode.SByte:
                    return "d"; // formats as an integer string

                case TypeCode.Decimal:
                    return "c"; // formats as currency string

                case TypeCode.Double:
                case TypeCode.Single:
                    return "f"; // formats as fixed-point number

                // A nullable number reports TypeCode.Object, so the format comes from its
                // underlying type; int? recurses on Int32 and returns "d".
                case TypeCode.Object:
                    // check whether it's a nullable number
                    if (type.IsGenericType && type.GetGenericTypeDefinition() == typeof(Nullable<>))
                    {
                        Type underlyingType = Nullable.GetUnderlyingType(type);
                        return GetDefaultNumericFormat(underlyingType);
                    }
                    else
                        return string.Empty;

                default:
                    return string.Empty;
            }
        }

        static void VerifyFormatProvider(IFormatProvider formatProvider)
        {
            if (null == formatProvider)
                formatProvider = CultureInfo.CurrentCulture;
        }
    }
}
