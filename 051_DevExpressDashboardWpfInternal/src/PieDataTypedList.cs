/*
 * Adapts a chart data source for pie binding. The indexer asks the owning view model to turn each
 * raw row into a pie point item and caches the result. Column descriptors read values back from a
 * point's Argument, or from the raw object when it is not a point. Owner must be set before the
 * indexer is used. Of the list members, only Count and the indexer getter do work; the rest throw
 * or return null.
 */
using DevExpress.DashboardCommon.Viewer;
using System;
using System.Collections;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using DevExpress.DashboardCommon.Native;
using DevExpress.DataAccess.Native.Data;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;

namespace DevExpress.DashboardWpf.Internal
{
    public class PieDataTypedList : ITypedList, IList
    {
        readonly PieItem _pie;
        readonly ChartMultiDimensionalDataSourceBase _dataSource;

        /// <summary>
        /// Must be assigned before the indexer is read, or the call on it fails with a null
        /// reference.
        /// </summary>
        public PieItemViewModelXpf Owner { get; set; }

        public PieDataTypedList(PieItem pie, ChartMultiDimensionalDataSourceBase dataSource)
        {
            _dataSource = dataSource;
            _pie = pie;
            // Descriptors are built once here, from the source's properties as they are at
            // construction.
            CreateColumnsCollection();
        }

        #region ITypedList Members
        PropertyDescriptorCollection ColumnCollection { get; set; }

        void CreateColumnsCollection()
        {
            var properties = _dataSource.Properties;
            PropertyDescriptor[] props = new PropertyDescriptor[properties.Count];
            for(int i = 0; i < properties.Count; i++)
                props[i] = new PieDataTypedListPropertyDescriptor(this, properties[i], i);

            ColumnCollection = new PropertyDescriptorCollection(props.ToArray());
        }

        #region ITypedList Members

        public PropertyDescriptorCollection GetItemProperties(PropertyDescriptor[] listAccessors)
        {
            return ColumnCollection;
        }

        public string GetListName(PropertyDescriptor[] listAccessors)
        {
            throw new NotImplementedException();
        }
        #endregion
        #endregion

        #region IList Members
        public int Count
        {
            get { return _dataSource.Count; }
        }

        public bool IsFixedSize
        {
            get { throw new NotImplementedException(); }
        }

        public bool IsReadOnly
        {
            get { throw new NotImplementedException(); }
        }

        public bool IsSynchronized
        {
            get { throw new NotImplementedException(); }
        }

        public object SyncRoot
        {
            get { throw new NotImplementedException(); }
        }

        /// <summary>
        /// Keyed by the raw row object, so reading the same row again returns the same point item
        /// instead of asking Owner again. Entries remain for the lifetime of the list.
        /// </summary>
        readonly Dictionary<object, object> itemCache = new Dictionary<object, object>();
        public object this[int index]
        {
            get
            {
                object item = null;
                var itemRaw = _dataSource[index];
                // Only the first read of a raw row calls Owner; later reads come from the cache.
                if (!itemCache.TryGetValue(itemRaw, out item))
                {
                    itemCache[itemRaw] = item = Owner.GetPiePointItem(itemRaw);
                }
                return item;
            }
            set
            {
                throw new NotImplementedException();
            }
        }

        public int Add(object value)
        {
            throw new NotImplementedException();
        }

        public void Clear()
        {
            throw new NotImplementedException();
        }

        public bool Contains(object value)
        {
            throw new NotImplementedException();
        }

        #endregion

        #region ICollection Members


        public void CopyTo(Array array, int index)
        {
            throw new NotImplementedException();
        }

        #endregion

        #region IEnumerable Members

        public IEnumerator GetEnumerator()
        {
            return null;
        }

        /// <summary>
        /// index is the column position assigned when the descriptors were built.
        /// </summary>
        public object GetPropertyValue(object value, int index)
        {
            var props = _dataSource.Properties;
            // A pie point item is read through its Argument. Any other object is passed to the
            // source descriptor as is.
            var pieItem = value as PiePointItem;
            if(pieItem != null)
                return props[index].GetValue(pieItem.Argument);
            return props[index].GetValue(value);
        }

        public int IndexOf(object value)
        {
            throw new NotImplementedException();
        }

        public void Insert(int index, object value)
        {
            throw new NotImplementedException();
        }

        public void Remove(object value)
        {
            throw new NotImplementedException();
        }

        public void RemoveAt(int index)
        {
            throw new NotImplementedException();
        }

        public void SetPropertyValue(int value, int index, object val)
        {
            throw new NotImplementedException();
        }
        #endregion
    }
}
