/*
 * Declares typed styles for three pie-related map controls, each overriding only GetTargetType.
 * MapPieItemsControlStyle builds on ItemsControlStyle rather than ControlStyle, so it inherits
 * items-control members instead. Trigger extensions are declared for the pie control and the pie
 * items control, and neither adds properties.
 */
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class MapPieControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MapPieControl);
        }
    }
    public class MapPieControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
    public class MapPieItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MapPieItemsControl);
        }
    }
    public class MapPieItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
    }
    public class PieSegmentPresentationControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(PieSegmentPresentationControl);
        }
    }
}
