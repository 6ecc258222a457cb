/*
 * Provides typed style and trigger classes for the SpinEdit control and for
 * SpinEditPropertyProvider. Each SpinEdit getter calls GetValue<T> with a SpinEdit dependency
 * property and SpinEdit as the owner type, and each setter calls SetValue on the same property.
 * SpinEditStyle also adds a _Source partner for each property, which routes a markup extension
 * through GetSource_/SetSource. These members key on the SpinEdit control's own properties, not
 * the same-named SpinEditSettings ones. The property-provider pair only retargets its base style.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.ComponentModel;
    using System.Windows;
    using DevExpress.Xpf.Editors;

    /// <summary>
    /// The override makes SpinEdit the target, replacing whatever ButtonEditStyle reports.
    /// </summary>
    public class SpinEditStyle : ButtonEditStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.SpinEdit);
        }
        /// <summary>
        /// AllowRoundOutOfRangeValue has no Category attribute, unlike the other SpinEdit members,
        /// so designers that group by category list it under the default category rather than
        /// Behavior.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "AllowRoundOutOfRangeValue")]
        public bool AllowRoundOutOfRangeValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "AllowRoundOutOfRangeValue")]
        public MarkupExtension AllowRoundOutOfRangeValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty, value); } }
        /// <summary>
        /// Increment is a non-nullable decimal; a markup literal such as 2 becomes 2m and is passed
        /// to SetValue on IncrementProperty.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Increment")]
        public decimal Increment { get { return GetValue<decimal>(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Increment")]
        [Category("Behavior")]
        public MarkupExtension Increment_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty, value); } }
        /// <summary>
        /// IsFloatValue and IsFloatValue_Source both key on IsFloatValueProperty: one takes a bool
        /// through SetValue, the other a markup extension through SetSource.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "IsFloatValue")]
        public bool IsFloatValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "IsFloatValue")]
        public MarkupExtension IsFloatValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty, value); } }
        /// <summary>
        /// MaxValue and MinValue are decimal?, so a null read or write is legal here and passes
        /// through unchanged. Nothing checks that MinValue does not exceed MaxValue, so MinValue 10
        /// with MaxValue 5 is stored as given.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MaxValue")]
        [Category("Behavior")]
        public decimal? MaxValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MaxValue")]
        public MarkupExtension MaxValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MinValue")]
        [Category("Behavior")]
        public decimal? MinValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MinValue")]
        public MarkupExtension MinValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty, value); } }
        /// <summary>
        /// Value is filed under Common Properties rather than Behavior and is a non-nullable
        /// decimal, so it never carries null. No clamping to MinValue or MaxValue happens in this
        /// class, so Value 50 with MaxValue 10 reaches SetValue as 50.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Value")]
        [Category("Common Properties")]
        public decimal Value { get { return GetValue<decimal>(DevExpress.Xpf.Editors.SpinEdit.ValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.ValueProperty, value); } }
        /// <summary>
        /// Value_Source lets a style supply Value through a markup extension such as a binding,
        /// keyed by the same ValueProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Value")]
        [Category("Common Properties")]
        public MarkupExtension Value_Source { get { return GetSource_(DevExpress.Xpf.Editors.SpinEdit.ValueProperty); } set { SetSource(DevExpress.Xpf.Editors.SpinEdit.ValueProperty, value); } }
    }

    /// <summary>
    /// Mirrors the six values of SpinEditStyle with identical keys and owner type but has no
    /// _Source members, so triggers here take literals only.
    /// </summary>
    public class SpinEditTriggerExtension : ButtonEditTriggerExtension {
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "AllowRoundOutOfRangeValue")]
        public bool AllowRoundOutOfRangeValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.AllowRoundOutOfRangeValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Increment")]
        public decimal Increment { get { return GetValue<decimal>(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.IncrementProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "IsFloatValue")]
        [Category("Behavior")]
        public bool IsFloatValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.IsFloatValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MaxValue")]
        public decimal? MaxValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.MaxValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "MinValue")]
        [Category("Behavior")]
        public decimal? MinValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.MinValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.SpinEdit), "Value")]
        [Category("Common Properties")]
        public decimal Value { get { return GetValue<decimal>(DevExpress.Xpf.Editors.SpinEdit.ValueProperty, typeof(DevExpress.Xpf.Editors.SpinEdit)); } set { SetValue(DevExpress.Xpf.Editors.SpinEdit.ValueProperty, value); } }
    }

    /// <summary>
    /// Only retargets the style to SpinEditPropertyProvider; all of its setters come from
    /// ButtonEditPropertyProviderStyle.
    /// </summary>
    public class SpinEditPropertyProviderStyle : ButtonEditPropertyProviderStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.SpinEditPropertyProvider);
        }
    }

    /// <summary>
    /// Adds no members and inherits every trigger member from
    /// ButtonEditPropertyProviderTriggerExtension.
    /// </summary>
    public class SpinEditPropertyProviderTriggerExtension : ButtonEditPropertyProviderTriggerExtension {
    }
}
