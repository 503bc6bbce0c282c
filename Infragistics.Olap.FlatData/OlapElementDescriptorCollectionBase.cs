using System;
using System.Collections;
using System.Collections.Generic;
using Infragistics.Shared;

namespace Infragistics.Olap.FlatData
{
    /// <summary>
    /// An ordered collection of descriptors, each under a unique, non-null name.
    /// </summary>
    public abstract class OlapElementDescriptorCollectionBase<T> : IEnumerable<T> where T : OlapElementDescriptorBase
    {
        private readonly List<string> names = new List<string>();
        private readonly List<T> items = new List<T>();

        protected internal abstract FlatDataSource DataSource { get; }

        public int Count { get { return this.items.Count; } }

        public T this[int index] { get { return this.items[index]; } }

        /// <summary>
        /// The descriptor added under the name, or null.
        /// </summary>
        public T this[string name]
        {
            get
            {
                int index = this.names.IndexOf(name);
                return index < 0 ? null : this.items[index];
            }
        }

        protected void AddItem(string name, T item)
        {
            if (null == name)
                throw new ArgumentNullException("name");
            if (this.names.Contains(name))
                throw new ArgumentException(SR.GetString("DescriptorsCollection_Exception_DuplicateName", name), "name");

            this.names.Add(name);
            this.items.Add(item);
        }

        protected T RemoveItem(string name)
        {
            int index = this.names.IndexOf(name);
            if (index < 0)
                throw new ArgumentException(SR.GetString("DescriptorsCollection_Exception_NotFound", name), "name");

            T item = this.items[index];
            this.names.RemoveAt(index);
            this.items.RemoveAt(index);
            return item;
        }

        public void Clear()
        {
            this.names.Clear();
            this.items.Clear();
        }

        public IEnumerator<T> GetEnumerator()
        {
            return this.items.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return this.GetEnumerator();
        }
    }
}
