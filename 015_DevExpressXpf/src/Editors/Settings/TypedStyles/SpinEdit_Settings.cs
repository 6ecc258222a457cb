/*
 * Provides typed style and trigger classes for SpinEditSettings, the settings object rather than
 * the SpinEdit control, so every member keys on a SpinEditSettings dependency property. Both
 * classes build on the ButtonEdit settings classes and add Increment, IsFloatValue, MinValue and
 * MaxValue. The style class pairs each value with a _Source member that takes a markup extension
 * through GetSource_/SetSource, while the trigger class has values only. The Category attributes
 * file all of them under Behavior; their order relative to DXTypedStyleDescription varies but has
 * no effect.
 */
namespace DevExpress.Xpf.Editors.Settings.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.ComponentModel;
    using System.Windows;
    using DevExpress.Xpf.Editors.Settings;

    /// <summary>
    /// GetTargetType returns SpinEditSettings, replacing whatever target the
    /// ButtonEditSettingsStyle base reports.
    /// </summary>
    public class SpinEditSettingsStyle : ButtonEditSettingsStyle {
        protected override Type GetTargetType() {
            return typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings);
        }
        /// <summary>
        /// Increment is a non-nullable decimal, so the setter always passes a number; a markup
        /// literal such as 0.5 becomes 0.5m before it reaches SetValue.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "Increment")]
        public decimal Increment { get { return GetValue<decimal>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty, value); } }
        /// <summary>
        /// Increment_Source uses the same IncrementProperty key as Increment, so a markup extension
        /// given here and a literal given to Increment aim at one property.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "Increment")]
        [Category("Behavior")]
        public MarkupExtension Increment_Source { get { return GetSource_(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty); } set { SetSource(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty, value); } }
        /// <summary>
        /// IsFloatValue is a bool passed straight to SetValue; nothing here rounds Increment or the
        /// bounds when it is false.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "IsFloatValue")]
        public bool IsFloatValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "IsFloatValue")]
        [Category("Behavior")]
        public MarkupExtension IsFloatValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty); } set { SetSource(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty, value); } }
        /// <summary>
        /// MaxValue and MinValue are decimal?, so null can be read and written, and a null goes to
        /// SetValue as the value itself. Nothing here checks that MinValue is at most MaxValue, so
        /// MinValue 10 with MaxValue 5 is stored as given.
        /// </summary>
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MaxValue")]
        public decimal? MaxValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MaxValue")]
        [Category("Behavior")]
        public MarkupExtension MaxValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty); } set { SetSource(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MinValue")]
        public decimal? MinValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MinValue")]
        public MarkupExtension MinValue_Source { get { return GetSource_(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty); } set { SetSource(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty, value); } }
    }

    /// <summary>
    /// The trigger class repeats the four values with the same keys and owner type but has no
    /// _Source members, so triggers here match or set literals only.
    /// </summary>
    public class SpinEditSettingsTriggerExtension : ButtonEditSettingsTriggerExtension {
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "Increment")]
        public decimal Increment { get { return GetValue<decimal>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IncrementProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "IsFloatValue")]
        [Category("Behavior")]
        public bool IsFloatValue { get { return GetValue<bool>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.IsFloatValueProperty, value); } }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MaxValue")]
        public decimal? MaxValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MaxValueProperty, value); } }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings), "MinValue")]
        [Category("Behavior")]
        public decimal? MinValue { get { return GetValue<decimal?>(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty, typeof(DevExpress.Xpf.Editors.Settings.SpinEditSettings)); } set { SetValue(DevExpress.Xpf.Editors.Settings.SpinEditSettings.MinValueProperty, value); } }
    }
}
