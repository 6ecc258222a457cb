/*
 * Adds two settings of BarSparklineStyleSettings, BarDistance and HighlightNegativePoints, as
 * typed style properties on top of those from SparklineStyleSettingsStyle. Each value property
 * reads and writes through GetValue and SetValue with the matching BarSparklineStyleSettings
 * dependency property. Each _Source twin routes a MarkupExtension for that property through
 * GetSource_ and SetSource.
 */
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
    public class BarSparklineStyleSettingsStyle : TypedStyles.SparklineStyleSettingsStyle {
        /// <summary>
        /// Names BarSparklineStyleSettings as the target, the owner type also passed to GetValue
        /// below.
        /// </summary>
        protected override Type GetTargetType() { return typeof(BarSparklineStyleSettings); }
        /// <summary>
        /// BarDistance has no Category attribute, unlike HighlightNegativePoints, which is listed
        /// under Behavior.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "BarDistance")]
        public int BarDistance { get { return GetValue<int>(BarSparklineStyleSettings.BarDistanceProperty, typeof(BarSparklineStyleSettings)); } set { SetValue(BarSparklineStyleSettings.BarDistanceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "BarDistance")]
        public System.Windows.Markup.MarkupExtension BarDistance_Source { get { return GetSource_(BarSparklineStyleSettings.BarDistanceProperty); } set { SetSource(BarSparklineStyleSettings.BarDistanceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "HighlightNegativePoints")]
        [System.ComponentModel.Category("Behavior")]
        public bool HighlightNegativePoints { get { return GetValue<bool>(BarSparklineStyleSettings.HighlightNegativePointsProperty, typeof(BarSparklineStyleSettings)); } set { SetValue(BarSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "HighlightNegativePoints")]
        [System.ComponentModel.Category("Behavior")]
        public System.Windows.Markup.MarkupExtension HighlightNegativePoints_Source { get { return GetSource_(BarSparklineStyleSettings.HighlightNegativePointsProperty); } set { SetSource(BarSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
    }
}
