using System;
using System.ComponentModel;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// A hierarchy over one property of the data items: an "all" level, then the date levels that
    /// the creation parameters ask for, or else one level of the property's own values.
    /// </summary>
    public class HierarchyDescriptor : OlapAxisElementDescriptorBase
    {
        public HierarchyDescriptor(PropertyDescriptor propertyDescriptor)
            : base(propertyDescriptor)
        {
            this.Levels = new LevelDescriptorsCollection(this);
        }

        public LevelDescriptorsCollection Levels { get; private set; }

        /// <summary>
        /// The data source the hierarchy was added to; null until then.
        /// </summary>
        internal FlatDataSource DataSource { get; set; }

        internal void CreateLevels(LevelCreationParameters parameters)
        {
            this.Levels.Clear();
            this.Levels.AddAllMember();
            this.Levels.AddDateTimeMembers(parameters, false);
            if (this.Levels.Count == 1)
                this.Levels.AddDefaultMember();
        }
    }

    /// <summary>
    /// A level of a hierarchy; MemberProvider names the member a data item falls in (null for the
    /// level of the property's own values).
    /// </summary>
    public class LevelDescriptor : OlapElementDescriptorBase
    {
        internal LevelDescriptor(string name, string caption)
            : base(name, caption)
        {
        }

        public Func<object, string> MemberProvider { get; set; }

        internal LevelDescriptorsCollection Collection { get; set; }

        internal FlatDataSource DataSource
        {
            get
            {
                if (null == this.Collection)
                    return null;
                return this.Collection.DataSource;
            }
        }
    }

    /// <summary>
    /// What levels a hierarchy gets when it is added to a FlatDataSource.
    /// </summary>
    public class LevelCreationParameters
    {
        public DateTimeLevelCreationFlags DateTimeLevelCreation { get; set; }
    }
}
