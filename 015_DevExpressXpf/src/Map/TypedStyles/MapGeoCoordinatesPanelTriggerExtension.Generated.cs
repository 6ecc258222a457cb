/*
 * Trigger extension for MapGeoCoordinatesPanel that derives from
 * MapCoordinatesPanelTriggerExtension, so it also has CoordPoint. It adds the same eight latitude
 * and longitude strings as MapGeoCoordinatesPanelStyle. Each property passes the panel's
 * dependency property and owner type to GetValue, and the property alone to SetValue. There are no
 * _Source twins, so trigger values here are plain strings.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    /// <summary>
    /// No GetTargetType override appears here; instead, each getter passes
    /// typeof(MapGeoCoordinatesPanel) as the owner type on every call.
    /// </summary>
    public class MapGeoCoordinatesPanelTriggerExtension : MapCoordinatesPanelTriggerExtension {
        
        /// <summary>
        /// Latitude members run from here to LatitudeSeconds, each bound to the matching
        /// MapGeoCoordinatesPanel dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeCardinalPoint")]
        public System.String LatitudeCardinalPoint {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LatitudeCardinalPointProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LatitudeCardinalPointProperty, value);
            }
        }

        /// <summary>
        /// Degrees, minutes and seconds are separate strings, and each setter touches only its own
        /// dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeDegrees")]
        public System.String LatitudeDegrees {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LatitudeDegreesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LatitudeDegreesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeMinutes")]
        public System.String LatitudeMinutes {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LatitudeMinutesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LatitudeMinutesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeSeconds")]
        public System.String LatitudeSeconds {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LatitudeSecondsProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LatitudeSecondsProperty, value);
            }
        }

        /// <summary>
        /// Longitude members mirror the latitude ones in order and type.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeCardinalPoint")]
        public System.String LongitudeCardinalPoint {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeCardinalPointProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeCardinalPointProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeDegrees")]
        public System.String LongitudeDegrees {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeDegreesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeDegreesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeMinutes")]
        public System.String LongitudeMinutes {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeMinutesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeMinutesProperty, value);
            }
        }

        /// <summary>
        /// The last member, whose dependency property and description name both come from
        /// MapGeoCoordinatesPanel, matching every other member of this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeSeconds")]
        public System.String LongitudeSeconds {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeSecondsProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeSecondsProperty, value);
            }
        }
    }
}
