/*
 * Adds AreaOpacity to the typed style and trigger wrappers for area sparklines, on top of
 * everything the line sparkline wrappers already expose. Each accessor only forwards to inherited
 * GetValue, SetValue, GetSource_ or SetSource with AreaSparklineStyleSettings.AreaOpacityProperty,
 * and neither class declares fields.
 */
using System;
using System.Windows;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Editors;
using DevExpress.Xpf.Editors.Settings;
using DevExpress.Xpf.Editors.SparklineView;
using DevExpress.Xpf.Editors.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class AreaSparklineStyleSettingsStyle : LineSparklineStyleSettingsStyle {
        /// <summary>
        /// Replaces the line sparkline target, so the style applies to AreaSparklineStyleSettings.
        /// </summary>
        protected override Type GetTargetType() { return typeof(AreaSparklineStyleSettings); }
        [DXTypedStyleDescription(typeof(AreaSparklineStyleSettings), "AreaOpacity")]
        public double AreaOpacity { get { return GetValue<double>(AreaSparklineStyleSettings.AreaOpacityProperty, typeof(AreaSparklineStyleSettings)); } set { SetValue(AreaSparklineStyleSettings.AreaOpacityProperty, value); } }
        /// <summary>
        /// Shares its dependency property key with the AreaOpacity value property above.
        /// </summary>
        [DXTypedStyleDescription(typeof(AreaSparklineStyleSettings), "AreaOpacity")]
        public System.Windows.Markup.MarkupExtension AreaOpacity_Source { get { return GetSource_(AreaSparklineStyleSettings.AreaOpacityProperty); } set { SetSource(AreaSparklineStyleSettings.AreaOpacityProperty, value); } }
    }
    /// <summary>
    /// Trigger counterpart that takes AreaOpacity only as a plain double, with no markup-extension
    /// form.
    /// </summary>
    public class AreaSparklineStyleSettingsTriggerExtension : LineSparklineStyleSettingsTriggerExtension {
        [DXTypedStyleDescription(typeof(AreaSparklineStyleSettings), "AreaOpacity")]
        public double AreaOpacity { get { return GetValue<double>(AreaSparklineStyleSettings.AreaOpacityProperty, typeof(AreaSparklineStyleSettings)); } set { SetValue(AreaSparklineStyleSettings.AreaOpacityProperty, value); } }
    }
}
