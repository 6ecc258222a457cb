/*
 * Base typed style for coordinate panels. GetTargetType returns MapCoordinatesPanel, and
 * CoordPoint is exposed both as a CoordPoint value and as a MarkupExtension source over the same
 * dependency property. MapCartesianCoordinatesPanelStyle and MapGeoCoordinatesPanelStyle derive
 * from it and override the target type.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    public class MapCoordinatesPanelStyle : ControlStyle {
        protected override Type GetTargetType() {
            return typeof(MapCoordinatesPanel);
        }
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCoordinatesPanel), "CoordPoint")]
        public DevExpress.Map.CoordPoint CoordPoint {
            get {
				return GetValue<DevExpress.Map.CoordPoint>(MapCoordinatesPanel.CoordPointProperty, typeof(MapCoordinatesPanel));
			}
			set {
				SetValue(MapCoordinatesPanel.CoordPointProperty, value);
            }
        }

        /// <summary>
        /// Uses the same CoordPointProperty and description name as CoordPoint, routed through
        /// GetSource_ and SetSource.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCoordinatesPanel), "CoordPoint")]
        public MarkupExtension CoordPoint_Source {
            get {
                return GetSource_(MapCoordinatesPanel.CoordPointProperty);
            }
            set {
                SetSource(MapCoordinatesPanel.CoordPointProperty, value);
            }
        }
    }
}
