/*
 * Adapts a grid's multidimensional data source for data binding. A row is identified only by its
 * integer index, and each column is a GridDataTypedListPropertyDescriptor that calls back into
 * GetPropertyValue with that index and the column's position. It also serves bar, delta and
 * sparkline lookups by column id and row, reading the same source through grid-specific
 * descriptors. List members that would change contents throw.
 */
using System.ComponentModel;
using System.Collections;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon;
using System;
using System.Linq;
using System.Collections.Generic;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DataAccess.Native.Data;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;

namespace DevExpress.DashboardWpf.Internal
{
    public class GridDataTypedList : ITypedList, IList, IBarInfoProvider
    {
        /// <summary>
        /// The same source object is stored under two types: _dataSource for general property
        /// access and mdDataSource for the grid-only calculators and descriptor lookups.
        /// </summary>
        ReadOnlyTypedList _dataSource;
        GridMultiDimensionalDataSource mdDataSource;
        /// <summary>
        /// Column names in source order. The position of a name is the index each descriptor passes
        /// back to GetPropertyValue.
        /// </summary>
        IList<string> _columns = new List<string>();

        public MultiDimensionalData MdData { get; private set; }
        
        public GridDataTypedList(DashboardItemDataInfo info)
        {
            MdData = info.MDData;
            // Throws InvalidCastException if the item data is not a grid multidimensional source.
            _dataSource = mdDataSource = (GridMultiDimensionalDataSource)info.Data;
            for(int i = 0; i < _dataSource.Properties.Count; i++)
                _columns.Add(_dataSource.Properties[i].Name);
            CreateColumnsCollection();
        }

        #region ITypedList Members

        private PropertyDescriptorCollection ColumnCollection { get; set; }

        /// <summary>
        /// Built once from _columns, so each descriptor's index matches the name's position in that
        /// list.
        /// </summary>
        void CreateColumnsCollection() {
            PropertyDescriptor[] columns =
                _columns.Select(x => _dataSource.Properties[x]).ToArray();
            PropertyDescriptor[] pdc = new PropertyDescriptor[columns.Length];
            for(int i = 0; i < columns.Length; i++)
                pdc[i] = new GridDataTypedListPropertyDescriptor(this, columns[i], i);
            ColumnCollection = new PropertyDescriptorCollection(pdc.ToArray());
        }

        public PropertyDescriptorCollection
                        GetItemProperties(PropertyDescriptor[] listAccessors) {
            return ColumnCollection;
        }

        public string GetListName(PropertyDescriptor[] listAccessors) {
            return string.Empty;
        }

        #endregion

        #region IList Members

        public int Count {
            get { return _dataSource.Count; }
        }

        public bool IsFixedSize {
            get { return true; }
        }

        public bool IsReadOnly {
            get { return false; }
        }

        public bool IsSynchronized {
            get { return true; }
        }

        public object SyncRoot {
            get { return true; }
        }

        #endregion
        #region IList Members
        /// <summary>
        /// Returns the index itself as the row object, so this[3] is 3, and the descriptors cast it
        /// back to int to read row 3.
        /// </summary>
        public object this[int index] {
            get { return (index); }
            set { throw new NotImplementedException(); }
        }

        public int Add(object value) { throw new NotImplementedException(); }
        public void Clear() { throw new NotImplementedException(); }
        public bool Contains(object value) { throw new NotImplementedException (); }

        #endregion

        #region ICollection Members


        public void CopyTo(Array array, int index) { throw new NotImplementedException(); }

        #endregion

        #region IEnumerable Members

        public IEnumerator GetEnumerator() {
            return null;
        }

        /// <summary>
        /// value is the row index and index is the column position. For example, (2, 0) reads the
        /// first column of row 2 through the source's own descriptor.
        /// </summary>
        public object GetPropertyValue(int value, int index) {
            string column = _columns[index];
            return _dataSource.Properties[column].GetValue(_dataSource[value]);
        }

        public int IndexOf(object value) { throw new NotImplementedException (); }
        public void Insert(int index, object value) { throw new NotImplementedException (); }
        public void Remove(object value) { throw new NotImplementedException (); }
        public void RemoveAt(int index) { throw new NotImplementedException (); }

        public void SetPropertyValue(int value, int index, object val) { throw new NotImplementedException (); }

        public decimal GetZeroPosition(string columnId) {
            return mdDataSource.GetBarCalculator(columnId).AbsoluteZeroPosition;
        }

        public decimal NormalizeValue(string columnId, object value) {
            // Each column id has its own calculator, which gives that column's zero position and
            // normalization.
            DecimalMinMaxCalculator calculator = mdDataSource.GetBarCalculator(columnId);
            decimal dec;
            // Values that cannot be converted, such as a non-numeric string, become 0 before
            // normalization rather than throwing.
            try {
                dec = Convert.ToDecimal(value);
            } catch {
                dec = 0m;
            }
            return calculator.NormalizeValue(dec);
        }

        /// <summary>
        /// Looks up a grid-specific descriptor by id. A null value passes through, and a value of
        /// any type other than T makes the cast throw.
        /// </summary>
        T GetValueBase<T>(string columnId, int rowIndex) where T:class {
            PropertyDescriptor column = mdDataSource.Properties[columnId];
            return (T)column.GetValue(mdDataSource[rowIndex]);
        }

        public DeltaValue GetDeltaValue(string columnId, int rowIndex) {
            // Delta values live in a separate column named after the column id with the delta
            // postfix added.
            return GetValueBase<DeltaValue>(columnId + GridMultiDimensionalDataSource.DeltaDescriptorPostFix, rowIndex);
        }

        public string GetSparklineTextValue(string columnId, int rowIndex, bool isStartValue) {
            // Start and end sparkline texts are separate columns, selected by their postfix.
            string postfix = isStartValue ? GridMultiDimensionalDataSource.SparklineStartDisplayText : GridMultiDimensionalDataSource.SparklineEndDisplayText;
            return GetValueBase<string>(columnId + postfix, rowIndex);
        }
        #endregion
    }
}
