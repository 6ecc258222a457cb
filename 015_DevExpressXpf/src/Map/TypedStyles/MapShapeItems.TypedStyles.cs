/*
 * Declares a style whose GetTargetType returns ItemsRenderControl, plus a trigger extension.
 * Neither adds properties to its Control-level base.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class ItemsRenderControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(ItemsRenderControl);
        }
    }
    public class ItemsRenderControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
