/*
 * Adds the BarDistance setting of WinLossSparklineStyleSettings to the typed sparkline style: a
 * plain int property that goes through GetValue and SetValue, and a _Source twin that routes a
 * MarkupExtension through GetSource_ and SetSource.
 */
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class WinLossSparklineStyleSettingsStyle : TypedStyles.SparklineStyleSettingsStyle {
        protected override Type GetTargetType() { return typeof(WinLossSparklineStyleSettings); }
        /// <summary>
        /// Keyed by WinLossSparklineStyleSettings.BarDistanceProperty, not by the bar sparkline's
        /// field of the same name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(WinLossSparklineStyleSettings), "BarDistance")]
        public int BarDistance { get { return GetValue<int>(WinLossSparklineStyleSettings.BarDistanceProperty, typeof(WinLossSparklineStyleSettings)); } set { SetValue(WinLossSparklineStyleSettings.BarDistanceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(WinLossSparklineStyleSettings), "BarDistance")]
        public System.Windows.Markup.MarkupExtension BarDistance_Source { get { return GetSource_(WinLossSparklineStyleSettings.BarDistanceProperty); } set { SetSource(WinLossSparklineStyleSettings.BarDistanceProperty, value); } }
    }
}
