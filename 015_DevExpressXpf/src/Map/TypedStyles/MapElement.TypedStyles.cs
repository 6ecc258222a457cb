/*
 * Roots the map style chain: MapElementStyle targets MapElement and is the base of LayerBaseStyle.
 * Its trigger extension adds nothing to ControlTriggerExtension.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class MapElementStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MapElement);
        }
    }
    public class MapElementTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
