// Stands in for Infragistics.Olap.Core's measure and cell metadata and its flat-data Utils, with
// only what Infragistics.Olap.FlatData calls.
using System;
using System.Collections;

namespace Infragistics.Olap.Core.Data
{
    public enum AggregatorType
    {
        Custom
    }
}

namespace Infragistics.Olap.Core
{
    /// <summary>The cell whose value an aggregator computes; passed through to it.</summary>
    public class CellMetadata
    {
    }

    /// <summary>What the engine needs to show and aggregate a measure.</summary>
    public class MeasureMetadata
    {
        public string MeasureName { get; set; }
        public string MeasureCaption { get; set; }
        public Data.AggregatorType AggregatorType { get; set; }
        public string DisplayFormat { get; set; }
        public Func<IEnumerable, CellMetadata, object> Aggregator { get; set; }
    }
}

namespace Infragistics.Olap.Core.FlatDataProvider
{
    public static class Utils
    {
        /// <summary>True for the integral and floating-point types and decimal, plain or nullable.</summary>
        public static bool IsNumericType(Type type)
        {
            if (type == null)
                return false;
            type = Nullable.GetUnderlyingType(type) ?? type;
            TypeCode code = Type.GetTypeCode(type);
            return !type.IsEnum && code >= TypeCode.SByte && code <= TypeCode.Decimal;
        }
    }
}
