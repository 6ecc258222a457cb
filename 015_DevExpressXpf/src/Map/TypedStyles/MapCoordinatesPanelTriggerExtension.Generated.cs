/*
 * Trigger extension for MapCoordinatesPanel with a single CoordPoint property, passed to GetValue
 * and SetValue through MapCoordinatesPanel.CoordPointProperty. The Cartesian and geographic
 * trigger extensions derive from it.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    public class MapCoordinatesPanelTriggerExtension : ControlTriggerExtension {
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCoordinatesPanel), "CoordPoint")]
        public DevExpress.Map.CoordPoint CoordPoint {
            get {
				return GetValue<DevExpress.Map.CoordPoint>(MapCoordinatesPanel.CoordPointProperty, typeof(MapCoordinatesPanel));
			}
			set {
				SetValue(MapCoordinatesPanel.CoordPointProperty, value);
            }
        }
    }
}
