/*
 * Both classes retarget the AxisY2D style and trigger wrappers at SecondaryAxisY2D and reuse every
 * inherited property key unchanged.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    using DevExpress.Xpf.Charts;
    public class SecondaryAxisY2DStyle : AxisY2DStyle {   
        protected override System.Type GetTargetType() { return typeof(DevExpress.Xpf.Charts.SecondaryAxisY2D); }
    }
    public class SecondaryAxisY2DTriggerExtension : AxisY2DTriggerExtension {
    }
}
