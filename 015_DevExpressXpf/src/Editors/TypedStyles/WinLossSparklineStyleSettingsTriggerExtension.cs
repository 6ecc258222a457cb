/*
 * Trigger counterpart of WinLossSparklineStyleSettingsStyle; it exposes only the typed BarDistance
 * value, read and written through the WinLossSparklineStyleSettings dependency property.
 */
namespace DevExpress.Xpf.Editors.TypedStyles {
    public class WinLossSparklineStyleSettingsTriggerExtension : TypedStyles.SparklineStyleSettingsTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(WinLossSparklineStyleSettings), "BarDistance")]
        public int BarDistance { get { return GetValue<int>(WinLossSparklineStyleSettings.BarDistanceProperty, typeof(WinLossSparklineStyleSettings)); } set { SetValue(WinLossSparklineStyleSettings.BarDistanceProperty, value); } }
    }
}
