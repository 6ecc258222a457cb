/*
 * Typed style for MapCartesianCoordinatesPanel. Each string property reads through GetValue,
 * passing the panel's dependency property and owner type, and writes through SetValue. Each also
 * has a _Source twin that sends a MarkupExtension to GetSource_ and SetSource on the same
 * dependency property. Because the class derives from MapCoordinatesPanelStyle, it also carries
 * CoordPoint and its _Source twin. GetTargetType narrows the target to the Cartesian panel type.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    public class MapCartesianCoordinatesPanelStyle : MapCoordinatesPanelStyle {
        /// <summary>
        /// Overrides the inherited target so this style names MapCartesianCoordinatesPanel instead
        /// of MapCoordinatesPanel. The inherited CoordPoint accessors still refer to
        /// MapCoordinatesPanel.CoordPointProperty.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(MapCartesianCoordinatesPanel);
        }
        
        /// <summary>
        /// The getter passes both the dependency property and its owner type to GetValue, while the
        /// setter passes only the property to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "CoordX")]
        public System.String CoordX {
            get {
				return GetValue<System.String>(MapCartesianCoordinatesPanel.CoordXProperty, typeof(MapCartesianCoordinatesPanel));
			}
			set {
				SetValue(MapCartesianCoordinatesPanel.CoordXProperty, value);
            }
        }

        /// <summary>
        /// Shares CoordXProperty and the "CoordX" description name with the string property above,
        /// so a literal value and a markup-extension source both target the same panel property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "CoordX")]
        public MarkupExtension CoordX_Source {
            get {
                return GetSource_(MapCartesianCoordinatesPanel.CoordXProperty);
            }
            set {
                SetSource(MapCartesianCoordinatesPanel.CoordXProperty, value);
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

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "CoordY")]
        public MarkupExtension CoordY_Source {
            get {
                return GetSource_(MapCartesianCoordinatesPanel.CoordYProperty);
            }
            set {
                SetSource(MapCartesianCoordinatesPanel.CoordYProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "MeasureUnit")]
        public System.String MeasureUnit {
            get {
				return GetValue<System.String>(MapCartesianCoordinatesPanel.MeasureUnitProperty, typeof(MapCartesianCoordinatesPanel));
			}
			set {
				SetValue(MapCartesianCoordinatesPanel.MeasureUnitProperty, value);
            }
        }

        /// <summary>
        /// Like the other two twins, it reuses the plain property's description name rather than
        /// its own "_Source" name.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapCartesianCoordinatesPanel), "MeasureUnit")]
        public MarkupExtension MeasureUnit_Source {
            get {
                return GetSource_(MapCartesianCoordinatesPanel.MeasureUnitProperty);
            }
            set {
                SetSource(MapCartesianCoordinatesPanel.MeasureUnitProperty, value);
            }
        }
    }
}
