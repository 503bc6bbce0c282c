using System;
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.Linq;
using Infragistics.Olap.Core;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Aggregates a measure's values over data items. Null values are skipped; Count counts the
    /// rest; Sum, Min and Max keep the measure's type, Average is a double; None, and any of these
    /// over no values, give null.
    /// </summary>
    public class MeasureAggregator
    {
        public virtual object Aggregate(FlatDataSource dataSource, MeasureDescriptor measure, IEnumerable items, CellMetadata cellData, MeasureAggregation aggregation)
        {
            if (aggregation == MeasureAggregation.None)
                return null;

            List<double> values = new List<double>();
            foreach (object item in items)
            {
                object value;
                measure.GetPropertyValue(item, out value);
                if (value != null)
                    values.Add(Convert.ToDouble(value, CultureInfo.InvariantCulture));
            }

            if (aggregation == MeasureAggregation.Count)
                return values.Count;
            if (values.Count == 0)
                return null;
            if (aggregation == MeasureAggregation.Average)
                return values.Average();

            double result = aggregation == MeasureAggregation.Sum ? values.Sum()
                : aggregation == MeasureAggregation.Min ? values.Min() : values.Max();
            Type type = Nullable.GetUnderlyingType(measure.DataType) ?? measure.DataType;
            return Convert.ChangeType(result, type, CultureInfo.InvariantCulture);
        }
    }
}
