/*
 * Lets a trigger read or set BarDistance and HighlightNegativePoints of BarSparklineStyleSettings
 * through typed properties. These go through GetValue and SetValue with the same dependency
 * properties the matching style uses. Unlike the style, it has no _Source forms and no
 * GetTargetType override.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class BarSparklineStyleSettingsTriggerExtension : TypedStyles.SparklineStyleSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "BarDistance")]
        public int BarDistance { get { return GetValue<int>(BarSparklineStyleSettings.BarDistanceProperty, typeof(BarSparklineStyleSettings)); } set { SetValue(BarSparklineStyleSettings.BarDistanceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BarSparklineStyleSettings), "HighlightNegativePoints")]
        [System.ComponentModel.Category("Behavior")]
        public bool HighlightNegativePoints { get { return GetValue<bool>(BarSparklineStyleSettings.HighlightNegativePointsProperty, typeof(BarSparklineStyleSettings)); } set { SetValue(BarSparklineStyleSettings.HighlightNegativePointsProperty, value); } }
    }
}
