/*
 * Declares a style whose GetTargetType returns VectorLayerRenderControl and a matching trigger
 * extension. Neither adds properties to its ControlStyle or ControlTriggerExtension base.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class VectorLayerRenderControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(VectorLayerRenderControl);
        }
    }
    public class VectorLayerRenderControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
