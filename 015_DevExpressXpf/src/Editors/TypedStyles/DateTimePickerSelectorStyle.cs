/*
 * Adds typed members for four DateTimePickerSelector properties: three Boolean flags and the Int32
 * VisibleItemsCount. Each property comes as a pair that shares one DXTypedStyleDescription. The
 * plain accessor converts through GetValue<T> and SetValue. The _Source accessor exchanges a
 * MarkupExtension through GetSource_ and SetSource, so a style author can give either a fixed
 * value or a markup extension for the same dependency property.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public partial class DateTimePickerSelectorStyle {
        /// <summary>
        /// The getter asks GetValue for System.Boolean with DateTimePickerSelector as the owner, so
        /// callers get a typed value without casting.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsAnimated))]
        public System.Boolean IsAnimated { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.IsAnimatedProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.IsAnimatedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsAnimated))]
        public System.Windows.Markup.MarkupExtension IsAnimated_Source { get { return GetSource_(DateTimePickerSelector.IsAnimatedProperty); } set { SetSource(DateTimePickerSelector.IsAnimatedProperty, value); } }
        /// <summary>
        /// IsExpanded and IsAnimated are separate properties; this class sets each one on its own
        /// and ties neither to the other.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsExpanded))]
        public System.Boolean IsExpanded { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.IsExpandedProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.IsExpandedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(IsExpanded))]
        public System.Windows.Markup.MarkupExtension IsExpanded_Source { get { return GetSource_(DateTimePickerSelector.IsExpandedProperty); } set { SetSource(DateTimePickerSelector.IsExpandedProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(UseTransitions))]
        public System.Boolean UseTransitions { get { return this.GetValue<System.Boolean>(DateTimePickerSelector.UseTransitionsProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.UseTransitionsProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(UseTransitions))]
        public System.Windows.Markup.MarkupExtension UseTransitions_Source { get { return GetSource_(DateTimePickerSelector.UseTransitionsProperty); } set { SetSource(DateTimePickerSelector.UseTransitionsProperty, value); } }
        /// <summary>
        /// No range check happens in this wrapper: a VisibleItemsCount of 0 or -3 goes to SetValue
        /// exactly as given and is not clamped here.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(VisibleItemsCount))]
        public System.Int32 VisibleItemsCount { get { return this.GetValue<System.Int32>(DateTimePickerSelector.VisibleItemsCountProperty, typeof(DateTimePickerSelector)); } set { SetValue(DateTimePickerSelector.VisibleItemsCountProperty, value); } }
        /// <summary>
        /// For example, assigning a binding extension here passes it to SetSource for
        /// VisibleItemsCountProperty rather than passing an Int32 to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DateTimePickerSelector), nameof(VisibleItemsCount))]
        public System.Windows.Markup.MarkupExtension VisibleItemsCount_Source { get { return GetSource_(DateTimePickerSelector.VisibleItemsCountProperty); } set { SetSource(DateTimePickerSelector.VisibleItemsCountProperty, value); } }
    }
}
