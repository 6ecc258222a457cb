/*
 * Gives a trigger extension the same four PropertyGridHelper dependency properties as
 * PropertyGridHelperStyle, but as values only, with no MarkupExtension sources. Each getter passes
 * the dependency property, with PropertyGridHelper as owner type, to the base GetValue. Each
 * setter passes the property and the value to SetValue, so what the base class records is keyed by
 * the dependency property and not by the CLR name.
 */
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.PropertyGrid.Internal;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    public class PropertyGridHelperTriggerExtension : TypedTriggerBaseExtension {
        /// <summary>
        /// Only DataView has a concrete type; the three object-typed members below accept any
        /// value.
        /// </summary>
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "DataView")]
        public DataViewBase DataView {
            get { return GetValue<DataViewBase>(PropertyGridHelper.DataViewProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.DataViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObject")]
        public object SelectedObject {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectDelayedBinding")]
        public object SelectedObjectDelayedBinding {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectDelayedBindingProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectDelayedBindingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectInvalidated")]
        public object SelectedObjectInvalidated {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectInvalidatedProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectInvalidatedProperty, value); }
        }
    }
}
