/*
 * Exposes the same four DateTimePickerSelector properties to the trigger extension as plain typed
 * accessors, each forwarding to GetValue<T> or SetValue with the selector's dependency property.
 * Unlike the style, it declares no _Source members, so these members accept only values of each
 * property's own type.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DateTimePickerSelectorTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsAnimated))]
        public System.Boolean IsAnimated { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.IsAnimatedProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.IsAnimatedProperty, value); } }
        /// <summary>
        /// For example, IsExpanded = true hands DateTimePickerSelector.IsExpandedProperty and true
        /// to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsExpanded))]
        public System.Boolean IsExpanded { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.IsExpandedProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.IsExpandedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(UseTransitions))]
        public System.Boolean UseTransitions { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.UseTransitionsProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.UseTransitionsProperty, value); } }
        /// <summary>
        /// This is the only Int32 member, and its value reaches SetValue unchanged, with no
        /// clamping.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(VisibleItemsCount))]
        public System.Int32 VisibleItemsCount { get { return this.GetValue<System.Int32>(DateTimePickerSelector.VisibleItemsCountProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.VisibleItemsCountProperty, value); } }
    }
}
