/*
 * Declares a style whose GetTargetType returns MapBubbleControl and a trigger extension. Neither
 * adds properties to its ControlStyle or ControlTriggerExtension base.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class MapBubbleControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MapBubbleControl);
        }
    }
    public class MapBubbleControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
