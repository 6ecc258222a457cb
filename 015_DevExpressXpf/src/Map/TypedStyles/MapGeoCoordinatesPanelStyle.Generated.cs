/*
 * Typed style for MapGeoCoordinatesPanel, built on MapCoordinatesPanelStyle so it keeps
 * CoordPoint. It adds eight string properties: a cardinal point, degrees, minutes and seconds for
 * each of latitude and longitude. Every string property reads through GetValue, passing the
 * panel's dependency property and owner type, and writes through SetValue. Each also has a _Source
 * twin that routes a MarkupExtension to GetSource_ and SetSource on the same dependency property.
 * The latitude and longitude groups follow the same four-part shape.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    public class MapGeoCoordinatesPanelStyle : MapCoordinatesPanelStyle {
        /// <summary>
        /// Narrows the target from MapCoordinatesPanel to MapGeoCoordinatesPanel. The inherited
        /// CoordPoint accessors keep using MapCoordinatesPanel as their owner type.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(MapGeoCoordinatesPanel);
        }
        
        /// <summary>
        /// Typed as a plain string, and this style does no parsing or validation of the text before
        /// SetValue.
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
        /// Source twin for LatitudeCardinalPoint, with the same description name and dependency
        /// property. It hands a MarkupExtension to SetSource instead of a literal string to
        /// SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeCardinalPoint")]
        public MarkupExtension LatitudeCardinalPoint_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LatitudeCardinalPointProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LatitudeCardinalPointProperty, value);
            }
        }

        /// <summary>
        /// Degrees, minutes and seconds are three independent string properties. Nothing here keeps
        /// them consistent with each other or with CoordPoint.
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

        /// <summary>
        /// Pairs with LatitudeDegrees through LatitudeDegreesProperty, following the same
        /// value-and-source pattern as LatitudeCardinalPoint.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeDegrees")]
        public MarkupExtension LatitudeDegrees_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LatitudeDegreesProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LatitudeDegreesProperty, value);
            }
        }

        /// <summary>
        /// Uses its own dependency property, so setting it leaves LatitudeDegrees and
        /// LatitudeSeconds unchanged in this class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeMinutes")]
        public System.String LatitudeMinutes {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LatitudeMinutesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LatitudeMinutesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeMinutes")]
        public MarkupExtension LatitudeMinutes_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LatitudeMinutesProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LatitudeMinutesProperty, value);
            }
        }

        /// <summary>
        /// Completes the latitude group, and like the other parts it is a string, not a number.
        /// </summary>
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
        /// Source twin for LatitudeSeconds over LatitudeSecondsProperty.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LatitudeSeconds")]
        public MarkupExtension LatitudeSeconds_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LatitudeSecondsProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LatitudeSecondsProperty, value);
            }
        }

        /// <summary>
        /// The longitude group starts here and mirrors the latitude group member for member, each
        /// part with its own Longitude dependency property.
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

        /// <summary>
        /// Has the same description name as LongitudeCardinalPoint, so both members describe one
        /// panel property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeCardinalPoint")]
        public MarkupExtension LongitudeCardinalPoint_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LongitudeCardinalPointProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LongitudeCardinalPointProperty, value);
            }
        }

        /// <summary>
        /// Typed as string, the same as LatitudeDegrees, with no numeric conversion in this style.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeDegrees")]
        public System.String LongitudeDegrees {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeDegreesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeDegreesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeDegrees")]
        public MarkupExtension LongitudeDegrees_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LongitudeDegreesProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LongitudeDegreesProperty, value);
            }
        }

        /// <summary>
        /// Writes only LongitudeMinutesProperty, leaving the other longitude parts untouched.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeMinutes")]
        public System.String LongitudeMinutes {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeMinutesProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeMinutesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeMinutes")]
        public MarkupExtension LongitudeMinutes_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LongitudeMinutesProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LongitudeMinutesProperty, value);
            }
        }

        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeSeconds")]
        public System.String LongitudeSeconds {
            get {
				return GetValue<System.String>(MapGeoCoordinatesPanel.LongitudeSecondsProperty, typeof(MapGeoCoordinatesPanel));
			}
			set {
				SetValue(MapGeoCoordinatesPanel.LongitudeSecondsProperty, value);
            }
        }

        /// <summary>
        /// This is the last source twin. Every string property in this style has exactly one, keyed
        /// by the same dependency property.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(MapGeoCoordinatesPanel), "LongitudeSeconds")]
        public MarkupExtension LongitudeSeconds_Source {
            get {
                return GetSource_(MapGeoCoordinatesPanel.LongitudeSecondsProperty);
            }
            set {
                SetSource(MapGeoCoordinatesPanel.LongitudeSecondsProperty, value);
            }
        }
    }
}
