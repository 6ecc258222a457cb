/*
 * Declares a style whose GetTargetType returns MapShapeRenderControl, plus a trigger extension.
 * Neither adds properties to its Control-level base.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class MapShapeRenderControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MapShapeRenderControl);
        }
    }
    public class MapShapeRenderControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
