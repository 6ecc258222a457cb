/*
 * Lets a typed style set dependency properties of PropertyGridHelper from the property grid's
 * internal namespace. Each property appears twice: once as a typed value and once as a
 * MarkupExtension source. Both members of a pair carry the same owner type and property name in
 * their attribute and pass the same dependency property to the base class. The value member goes
 * through GetValue and SetValue, while the source member goes through GetSource_ and SetSource.
 * Only the value getter also passes PropertyGridHelper as the owner type.
 */
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.PropertyGrid.Internal;

namespace DevExpress.Xpf.Reports.UserDesigner.Native.TypedStyles {
    public class PropertyGridHelperStyle : TypedStyleBase {
        /// <summary>
        /// DataView is the only member here with a concrete type, DataViewBase. The other three
        /// value members are typed as object.
        /// </summary>
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "DataView")]
        public DataViewBase DataView {
            get { return GetValue<DataViewBase>(PropertyGridHelper.DataViewProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.DataViewProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "DataView")]
        public MarkupExtension DataView_Source {
            get { return GetSource_(PropertyGridHelper.DataViewProperty); }
            set { SetSource(PropertyGridHelper.DataViewProperty, value); }
        }
        /// <summary>
        /// Typed object, so the setter accepts any value. A value type assigned here is boxed
        /// before it reaches SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObject")]
        public object SelectedObject {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObject")]
        public MarkupExtension SelectedObject_Source {
            get { return GetSource_(PropertyGridHelper.SelectedObjectProperty); }
            set { SetSource(PropertyGridHelper.SelectedObjectProperty, value); }
        }
        /// <summary>
        /// Also typed object, so whatever markup supplies is stored through SetValue without a cast
        /// in this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectDelayedBinding")]
        public object SelectedObjectDelayedBinding {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectDelayedBindingProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectDelayedBindingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectDelayedBinding")]
        public MarkupExtension SelectedObjectDelayedBinding_Source {
            get { return GetSource_(PropertyGridHelper.SelectedObjectDelayedBindingProperty); }
            set { SetSource(PropertyGridHelper.SelectedObjectDelayedBindingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectInvalidated")]
        public object SelectedObjectInvalidated {
            get { return GetValue<object>(PropertyGridHelper.SelectedObjectInvalidatedProperty, typeof(PropertyGridHelper)); }
            set { SetValue(PropertyGridHelper.SelectedObjectInvalidatedProperty, value); }
        }
        /// <summary>
        /// The last source twin. Like the others, it calls GetSource_ with the dependency property
        /// alone, without an owner type.
        /// </summary>
        [DXTypedStyleDescription(typeof(PropertyGridHelper), "SelectedObjectInvalidated")]
        public MarkupExtension SelectedObjectInvalidated_Source {
            get { return GetSource_(PropertyGridHelper.SelectedObjectInvalidatedProperty); }
            set { SetSource(PropertyGridHelper.SelectedObjectInvalidatedProperty, value); }
        }
    }
}
