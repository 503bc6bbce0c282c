/*
 * Holds the ordered levels of one hierarchy, keyed by unique name, and builds the built-in levels:
 * an All level, a default level and date levels. Each level gets a MemberProvider delegate that
 * maps a data item to the member string that groups it on that level. Date levels read the
 * hierarchy's property from each item, convert it to a DateTime and format the year, semester,
 * quarter, month name or short date. Every level added here points back to this collection, and
 * its data source is resolved through the owning hierarchy.
 */
using System;
using System.Linq;
using System.Text;
using System.Security;

using Infragistics.Olap.Core;
using Infragistics.Olap.Core.FlatDataProvider;
using Infragistics.Olap.FlatData.Internal;
using Infragistics.Shared;
using Utils = Infragistics.Olap.FlatData.Internal.Utils;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// Represents a collection of <see cref="LevelDescriptor"/> objects for an <see cref="HierarchyDescriptor"/>.
    /// </summary>
    /// <seealso cref="HierarchyDescriptor"/>
    /// <seealso cref="LevelDescriptor"/>
    public class LevelDescriptorsCollection : OlapElementDescriptorCollectionBase<LevelDescriptor>
    {
        #region Constructors [Internal]

        internal LevelDescriptorsCollection(HierarchyDescriptor hierarchy)
        {
            this.Hierarchy = hierarchy;
        }

        #endregion

        #region Properties [Internal]

        /// <summary>
        /// Returns the DataSource for this collection of level descriptors.
        /// </summary>
        protected override internal FlatDataSource DataSource
        { 
            // Returns null while no hierarchy is set; otherwise it returns the hierarchy's data
            // source.
            get 
            {
                var hierarchy = this.Hierarchy;
                if (null == hierarchy)
                    return null;
                return hierarchy.DataSource;
            } 
        }
        internal HierarchyDescriptor Hierarchy
        { get; private set; }

        #endregion

        #region Methods [Public]

        /// <summary>
        /// Adds a new level descriptor to the collection.
        /// </summary>
        /// <param name="name">Unique name of the level. Can't be null.</param>
        /// <param name="caption">Friendly name for the level (displayed to the user).</param>
        /// <returns></returns>
        public LevelDescriptor Add(string name, string caption = null)
        {
            // The base collection stores the descriptor under its name, and only then is the
            // back-reference set. A descriptor that fails to be added is therefore never linked to
            // this collection.
            LevelDescriptor levelDescriptor = new LevelDescriptor(name, caption);

            AddItem(name, levelDescriptor);
            levelDescriptor.Collection = this;

            return levelDescriptor;
        }
        
        /// <summary>
        /// Removes a level descriptor from the collection.
        /// </summary>
        /// <param name="name">Unique name of the level. Can't be null.</param>
        public void Remove(string name)
        {
            var descriptor = RemoveItem(name);
            // Clearing the back-reference detaches the removed level, so its DataSource becomes
            // null.
            descriptor.Collection = null;
        }

        #endregion

        #region Methods [Internal]

        internal LevelDescriptor AddAllMember()
        {
            var allString = SR.GetString("LevelDescriptor_All");

            // The caption is the localized All text followed by the hierarchy name in parentheses.
            string name = string.Format("{0} ({1})", allString, this.Hierarchy.Name);
            var levelDescriptor = this.Add("all", name);

            var dataSource = levelDescriptor.DataSource;
            var type = dataSource.ItemType;

            // Every item maps to the same caption, so all items fall into one member of this
            // level.
            levelDescriptor.MemberProvider = item => name;

            return levelDescriptor;
        }

        internal LevelDescriptor AddDefaultMember()
        {
            LevelDescriptor levelDescriptor = this.Add("default", null);
            return levelDescriptor;
        }

        internal void AddDateTimeMembers(LevelCreationParameters parameters, bool clearExisting = true)
        {
            bool _clearExisting = clearExisting;

            // By default the existing levels are dropped, so the date levels replace them rather
            // than follow them.
            if (_clearExisting)
                Clear();

            DateTimeLevelCreationFlags flags = parameters.DateTimeLevelCreation;
            // Levels are added in a fixed order from coarse to fine (year, semester, quarter,
            // month, date), whatever order the flags were combined in. For example, Year | Month
            // adds "year" and then "month".
            if ((flags & DateTimeLevelCreationFlags.Year) == DateTimeLevelCreationFlags.Year)
                AddDateTimeMember_Year();

            if ((flags & DateTimeLevelCreationFlags.Semester) == DateTimeLevelCreationFlags.Semester)
                AddDateTimeMember_Semester();

            if ((flags & DateTimeLevelCreationFlags.Quarter) == DateTimeLevelCreationFlags.Quarter)
                AddDateTimeMember_Quarter();

            if ((flags & DateTimeLevelCreationFlags.Month) == DateTimeLevelCreationFlags.Month)
                AddDateTimeMember_Month();

            if ((flags & DateTimeLevelCreationFlags.Date) == DateTimeLevelCreationFlags.Date)
                AddDateTimeMember_Date();
        }

        private LevelDescriptor AddDateTimeMember_Year()
        {
            var hierarchy = this.Hierarchy;
            Type hierarchyType = hierarchy.DataType;
            // If the hierarchy's type cannot be converted to DateTime, or it has no data source,
            // no level is added and null is returned. The other date helpers do the same.
            if (!Utils.CanConvertToDateTime(hierarchyType))
                return null;

            var dataSource = hierarchy.DataSource;
            if (null == dataSource)
                return null;

            LevelDescriptor levelDescriptor = this.Add("year", null);
            // The delegate runs once per data item and reads the hierarchy's property value at
            // that moment. An item dated 2021-05-14 gives the member "2021".
            levelDescriptor.MemberProvider = item =>
                {
                    object _value = null;
                    hierarchy.GetPropertyValue(item, out _value);

                    // ToDateTime returns null for a null value and for values it cannot convert,
                    // and .Value then throws.
                    DateTime date = Utils.ToDateTime( _value).Value;

                    return date.Year.ToString();
                };
            return levelDescriptor;
        }

        private LevelDescriptor AddDateTimeMember_Semester()
        {
            var hierarchy = this.Hierarchy;
            Type hierarchyType = hierarchy.DataType;
            if (!Utils.CanConvertToDateTime(hierarchyType))
                return null;

            var dataSource = hierarchy.DataSource;
            if (null == dataSource)
                return null;

            LevelDescriptor levelDescriptor = this.Add("semester", null);
            levelDescriptor.MemberProvider = item =>
                {
                    object _value = null;
                    hierarchy.GetPropertyValue(item, out _value);

                    DateTime date = Utils.ToDateTime(_value).Value;
                    int year, semester, quarter;
                    string monthName = null;
                    Utils.GetDateInfo(date, out year, out semester, out quarter, out monthName);

                    string format = SR.GetString("LevelDescriptor_DateTimeFormat_Semester");
                    // The localized format receives the semester as {0} and the year as {1}, so
                    // the same semester in different years gives different members.
                    return string.Format(format, semester, year);
                };
            return levelDescriptor;
        }

        private LevelDescriptor AddDateTimeMember_Quarter()
        {
            var hierarchy = this.Hierarchy;
            Type hierarchyType = hierarchy.DataType;
            if (!Utils.CanConvertToDateTime(hierarchyType))
                return null;

            var dataSource = hierarchy.DataSource;
            if (null == dataSource)
                return null;

            LevelDescriptor levelDescriptor = this.Add("quarter", null);
            levelDescriptor.MemberProvider = item =>
            {
                object _value = null;
                hierarchy.GetPropertyValue(item, out _value);

                DateTime date = Utils.ToDateTime(_value).Value;
                int year, semester, quarter;
                string monthName = null;
                Utils.GetDateInfo(date, out year, out semester, out quarter, out monthName);

                string format = SR.GetString("LevelDescriptor_DateTimeFormat_Quarter");
                // The quarter is {0} and the year is {1} in the localized format; a date in August
                // gives quarter 3.
                return string.Format(format, quarter, year);
            };
            return levelDescriptor;
        }

        private LevelDescriptor AddDateTimeMember_Month()
        {
            var hierarchy = this.Hierarchy;
            Type hierarchyType = hierarchy.DataType;
            if (!Utils.CanConvertToDateTime(hierarchyType))
                return null;

            var dataSource = hierarchy.DataSource;
            if (null == dataSource)
                return null;

            LevelDescriptor levelDescriptor = this.Add("month", null);
            levelDescriptor.MemberProvider = item =>
            {
                object _value = null;
                hierarchy.GetPropertyValue(item, out _value);

                DateTime date = Utils.ToDateTime(_value).Value;
                int year, semester, quarter;
                string monthName = null;
                // No format provider is passed, so the month name follows the current culture.
                Utils.GetDateInfo(date, out year, out semester, out quarter, out monthName);

                // Only the month name is returned, without the year, so May 2020 and May 2021 give
                // the same member string.
                return monthName;
            };
            return levelDescriptor;
        }

        private LevelDescriptor AddDateTimeMember_Date()
        {
            var hierarchy = this.Hierarchy;
            Type hierarchyType = hierarchy.DataType;
            if (!Utils.CanConvertToDateTime(hierarchyType))
                return null;

            var dataSource = hierarchy.DataSource;
            if (null == dataSource)
                return null;

            LevelDescriptor levelDescriptor = this.Add("date", null);
            levelDescriptor.MemberProvider = item =>
            {
                object _value = null;
                hierarchy.GetPropertyValue(item, out _value);

                DateTime date = Utils.ToDateTime(_value).Value;

                // The short date pattern of the current culture decides the member text, so each
                // calendar day is its own member.
                return date.ToShortDateString();
            };
            return levelDescriptor;
        }

        #endregion
    }
}
