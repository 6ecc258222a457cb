/*
 * Column descriptor for PieDataTypedList. It copies the name, type and read-only flag from the
 * source descriptor and keeps the column's position. Reads send the component, a point item or a
 * raw row, to the list together with that position.
 */
using System.ComponentModel;
using System;

namespace DevExpress.DashboardWpf.Internal
{
    public class PieDataTypedListPropertyDescriptor : PropertyDescriptor
    {
        bool _isReadOnly;
        PieDataTypedList _list;
        string _propertyName;
        Type _propertyType;
        int _index = 0;

        public PieDataTypedListPropertyDescriptor(PieDataTypedList list, PropertyDescriptor dp, int index)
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
            // Reports the list's type as the component type, since the rows are supplied by the
            // list.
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
            // Passes the component unchanged, so the list can tell a pie point item from a raw
            // row.
            return _list.GetPropertyValue(component, this._index);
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
