/*
 * Subclass of BarSeries3DTriggerExtension that declares no members, so it exposes only inherited
 * properties.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using DevExpress.Xpf.TypedStyles;

    public class BarSideBySideSeries3DTriggerExtension : BarSeries3DTriggerExtension {
    }
}
