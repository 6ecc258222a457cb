/*
 * Trigger counterpart for MapCartesianCoordinatesPanel that exposes CoordX, CoordY and MeasureUnit
 * as strings going through GetValue and SetValue with the panel's dependency properties. It
 * inherits CoordPoint from MapCoordinatesPanelTriggerExtension.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    /// <summary>
    /// Unlike MapCartesianCoordinatesPanelStyle, this class has no _Source twins and no
    /// GetTargetType override, so each property here takes only a plain string.
    /// </summary>
    public class MapCartesianCoordinatesPanelTriggerExtension : MapCoordinatesPanelTriggerExtension {
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "CoordX")]
        public System.String CoordX {
            get {
				return GetValue<System.String>(MapCartesianCoordinatesPanel.CoordXProperty, typeof(MapCartesianCoordinatesPanel));
			}
			set {
				SetValue(MapCartesianCoordinatesPanel.CoordXProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "CoordY")]
        public System.String CoordY {
            get {
				return GetValue<System.String>(MapCartesianCoordinatesPanel.CoordYProperty, typeof(MapCartesianCoordinatesPanel));
			}
			set {
				SetValue(MapCartesianCoordinatesPanel.CoordYProperty, value);
            }
        }

        /// <summary>
        /// Same pattern as CoordX and CoordY, keyed by MeasureUnitProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "MeasureUnit")]
        public System.String MeasureUnit {
            get {
				return GetValue<System.String>(MapCartesianCoordinatesPanel.MeasureUnitProperty, typeof(MapCartesianCoordinatesPanel));
			}
			set {
				SetValue(MapCartesianCoordinatesPanel.MeasureUnitProperty, value);
            }
        }
    }
}
