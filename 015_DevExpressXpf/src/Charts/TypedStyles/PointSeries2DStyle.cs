/*
 * Wraps the PointSeries2D dependency properties MarkerModel, MarkerSize and PointAnimation in two
 * classes. PointSeries2DStyle gives each one a typed property and a _Source property that takes a
 * MarkupExtension. PointSeries2DTriggerExtension offers only the typed properties. As in the other
 * series styles, every accessor is one call into inherited GetValue, SetValue, GetSource_ or
 * SetSource, and neither class holds a field of its own.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
    /// <summary>
    /// Each member names its dependency property through PointSeries2D, so these settings are kept
    /// apart from the same-named bubble-series ones even though both classes derive from
    /// MarkerSeries2DStyle.
    /// </summary>
    public class PointSeries2DStyle : MarkerSeries2DStyle {
        /// <summary>
        /// Returns PointSeries2D, which must stay in step with the typeof(PointSeries2D) passed in
        /// every getter and description attribute below.
        /// </summary>
        protected override System.Type GetTargetType() {
            return typeof(PointSeries2D);
        }
        /// <summary>
        /// Reference-typed, so the setter passes the Marker2DModel, or null, to SetValue without a
        /// cast.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerModel")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Charts.Marker2DModel MarkerModel {
            get {
                return this.GetValue<Marker2DModel>(PointSeries2D.MarkerModelProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.MarkerModelProperty, value);
            }
        }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerModel")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension MarkerModel_Source {
            get {
                return GetSource_(PointSeries2D.MarkerModelProperty);
            }
            set {
                SetSource(PointSeries2D.MarkerModelProperty, value);
            }
        }
        /// <summary>
        /// MarkerSize is an int, unlike the double sizes on the bubble style. The setter boxes it
        /// with an explicit cast and applies no range check, so zero or negative values are
        /// forwarded as they are.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerSize")]
        [System.ComponentModel.Category("Presentation")]
        public int MarkerSize {
            get {
                return this.GetValue<int>(PointSeries2D.MarkerSizeProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.MarkerSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Markup-extension form of MarkerSize. Both members carry the same description and
        /// Presentation category.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerSize")]
        [System.ComponentModel.Category("Presentation")]
        public System.Windows.Markup.MarkupExtension MarkerSize_Source {
            get {
                return GetSource_(PointSeries2D.MarkerSizeProperty);
            }
            set {
                SetSource(PointSeries2D.MarkerSizeProperty, value);
            }
        }
        /// <summary>
        /// Animation-category member holding a Marker2DAnimationBase; no cast is needed in its
        /// setter.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "PointAnimation")]
        [System.ComponentModel.Category("Animation")]
        public DevExpress.Xpf.Charts.Marker2DAnimationBase PointAnimation {
            get {
                return this.GetValue<Marker2DAnimationBase>(PointSeries2D.PointAnimationProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.PointAnimationProperty, value);
            }
        }
        [System.ComponentModel.Category("Animation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "PointAnimation")]
        public System.Windows.Markup.MarkupExtension PointAnimation_Source {
            get {
                return GetSource_(PointSeries2D.PointAnimationProperty);
            }
            set {
                SetSource(PointSeries2D.PointAnimationProperty, value);
            }
        }
    }
    /// <summary>
    /// Repeats the three typed properties of PointSeries2DStyle for triggers, against the same
    /// PointSeries2D dependency properties, with no _Source members. Edits to a property in the
    /// style class have to be mirrored here by hand.
    /// </summary>
    public class PointSeries2DTriggerExtension : MarkerSeries2DTriggerExtension {
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerModel")]
        [System.ComponentModel.Category("Presentation")]
        public DevExpress.Xpf.Charts.Marker2DModel MarkerModel {
            get {
                return this.GetValue<Marker2DModel>(PointSeries2D.MarkerModelProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.MarkerModelProperty, value);
            }
        }
        /// <summary>
        /// Boxed int with no validation, identical to the style's MarkerSize.
        /// </summary>
        [System.ComponentModel.Category("Presentation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "MarkerSize")]
        public int MarkerSize {
            get {
                return this.GetValue<int>(PointSeries2D.MarkerSizeProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.MarkerSizeProperty, (object)value);
            }
        }
        /// <summary>
        /// Passes the animation object, or null, straight to SetValue.
        /// </summary>
        [System.ComponentModel.Category("Animation")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PointSeries2D), "PointAnimation")]
        public DevExpress.Xpf.Charts.Marker2DAnimationBase PointAnimation {
            get {
                return this.GetValue<Marker2DAnimationBase>(PointSeries2D.PointAnimationProperty, typeof(PointSeries2D));
            }
            set {
                SetValue(PointSeries2D.PointAnimationProperty, value);
            }
        }
    }
}
