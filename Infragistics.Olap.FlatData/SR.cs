using System.Collections.Generic;
using System.Globalization;

namespace Infragistics.Shared
{
    /// <summary>
    /// The library's resource strings; {0}, {1} are filled from the arguments when any are given.
    /// </summary>
    internal static class SR
    {
        private static readonly Dictionary<string, string> strings = new Dictionary<string, string>
        {
            { "MeasureDescriptor_Exception_InvalidAggregation", "The aggregation {0} can't be used for a non-numeric measure." },
            { "LevelDescriptor_All", "All" },
            { "LevelDescriptor_DateTimeFormat_Semester", "Semester {0} {1}" },
            { "LevelDescriptor_DateTimeFormat_Quarter", "Quarter {0} {1}" },
            { "DescriptorsCollection_Exception_DuplicateName", "The collection already has an element named '{0}'." },
            { "DescriptorsCollection_Exception_NotFound", "The collection has no element named '{0}'." },
        };

        public static string GetString(string name, params object[] args)
        {
            string text = strings[name];
            return args.Length == 0 ? text : string.Format(CultureInfo.CurrentCulture, text, args);
        }
    }
}
