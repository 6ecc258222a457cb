/*
 * Column descriptor for GridDataTypedList. It copies the name, type and read-only flag from the
 * source descriptor and keeps the column's position. Reads take the component as an integer row
 * index and pass it to the list with that position.
 */
using System.ComponentModel;
using System;

namespace DevExpress.DashboardWpf.Internal
{
    public class GridDataTypedListPropertyDescriptor : PropertyDescriptor
    {
        bool _isReadOnly;
        GridDataTypedList _list;
        string _propertyName;
        Type _propertyType;
        int _index = 0;

        public GridDataTypedListPropertyDescriptor(GridDataTypedList list, PropertyDescriptor dp, int index)
            : base(dp.Name, null)
        {
            this._list = list;
            this._propertyName = dp.Name;
            this._isReadOnly = dp.IsReadOnly;
            this._index = index;
            this._propertyType = dp.PropertyType;
        }

        public override Type ComponentType
        {
            // Reports the list's type as the component type, since rows have no object type of
            // their own.
            get { return _list.GetType(); }
        }

        public override bool IsReadOnly
        {
            get { return _isReadOnly; }
        }

        public override string Name
        {
            get { return _propertyName; }
        }

        public override Type PropertyType
        {
            get
            {
                return _propertyType;
            }
        }

        public override bool CanResetValue(object component)
        {
            return false;
        }

        public override object GetValue(object component)
        {
            // The component must be a boxed int row index, as the list's indexer returns; any
            // other object makes the cast throw.
            return _list.GetPropertyValue((int)component, this._index);
        }

        public override void ResetValue(object component)
        {
        }

        public override void SetValue(object component, object val)
        {
            _list.SetPropertyValue((int)component, this._index, val);
        }

        public override bool ShouldSerializeValue(object component)
        {
            return true;
        }
    }
}
