/*
 * Provides typed styles and triggers for two map controls. HighlightedItemRenderControl gets a
 * style that only names its target type, and an empty trigger extension. MultiScaleImageBase gets
 * typed wrappers for Layer, Source, UseSprings, ViewportOrigin and ViewportWidth. Each getter
 * calls GetValue with the matching dependency property and MultiScaleImageBase as owner, and each
 * setter calls SetValue. The style adds a _Source member per property for MarkupExtension values;
 * the trigger extension repeats the five typed properties only. Both derive directly from the
 * Control-level bases rather than from MapElementStyle.
 */
using DevExpress.Xpf.TypedStyles;
using System.Windows;
namespace DevExpress.Xpf.Map.TypedStyles {
    /// <summary>
    /// Only GetTargetType is overridden, so this style offers just the inherited ControlStyle
    /// members against HighlightedItemRenderControl.
    /// </summary>
    public class HighlightedItemRenderControlStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(HighlightedItemRenderControl);
        }
    }
    public class HighlightedItemRenderControlTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
    /// <summary>
    /// Derives from ControlStyle rather than MapElementStyle. It therefore does not inherit the
    /// LayerBaseStyle wrappers such as Bounds or MinZoomLevel.
    /// </summary>
    public class MultiScaleImageBaseStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() {
            return typeof(MultiScaleImageBase);
        }
        /// <summary>
        /// Layer is typed ImageLayer, so only that class or a subclass can be assigned through this
        /// property. The setter adds no null check.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Layer")]
        public ImageLayer Layer {
            get { return GetValue<ImageLayer>(MultiScaleImageBase.LayerProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.LayerProperty, value); }
        }
        /// <summary>
        /// MarkupExtension route for Layer, letting markup supply the layer indirectly instead of
        /// as an ImageLayer instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Layer")]
        public System.Windows.Markup.MarkupExtension Layer_Source {
            get { return GetSource_(MultiScaleImageBase.LayerProperty); }
            set { SetSource(MultiScaleImageBase.LayerProperty, value); }
        }
        /// <summary>
        /// Source accepts any MapImageSourceBase subtype, and whatever instance it is given is
        /// passed to SetValue on SourceProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Source")]
        public MapImageSourceBase Source {
            get { return GetValue<MapImageSourceBase>(MultiScaleImageBase.SourceProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.SourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Source")]
        public System.Windows.Markup.MarkupExtension Source_Source {
            get { return GetSource_(MultiScaleImageBase.SourceProperty); }
            set { SetSource(MultiScaleImageBase.SourceProperty, value); }
        }
        /// <summary>
        /// UseSprings is a bool flag forwarded to UseSpringsProperty; the wrapper adds no logic of
        /// its own.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "UseSprings")]
        public bool UseSprings {
            get { return GetValue<bool>(MultiScaleImageBase.UseSpringsProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.UseSpringsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "UseSprings")]
        public System.Windows.Markup.MarkupExtension UseSprings_Source {
            get { return GetSource_(MultiScaleImageBase.UseSpringsProperty); }
            set { SetSource(MultiScaleImageBase.UseSpringsProperty, value); }
        }
        /// <summary>
        /// ViewportOrigin is a System.Windows.Point struct, so a value such as new Point(0.25, 0.5)
        /// is handed over by value to ViewportOriginProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportOrigin")]
        public System.Windows.Point ViewportOrigin {
            get { return GetValue<System.Windows.Point>(MultiScaleImageBase.ViewportOriginProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.ViewportOriginProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportOrigin")]
        public System.Windows.Markup.MarkupExtension ViewportOrigin_Source {
            get { return GetSource_(MultiScaleImageBase.ViewportOriginProperty); }
            set { SetSource(MultiScaleImageBase.ViewportOriginProperty, value); }
        }
        /// <summary>
        /// ViewportWidth is a double passed through unchanged. No bound, such as requiring a
        /// positive width, is enforced in this wrapper.
        /// </summary>
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportWidth")]
        public double ViewportWidth {
            get { return GetValue<double>(MultiScaleImageBase.ViewportWidthProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.ViewportWidthProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportWidth")]
        public System.Windows.Markup.MarkupExtension ViewportWidth_Source {
            get { return GetSource_(MultiScaleImageBase.ViewportWidthProperty); }
            set { SetSource(MultiScaleImageBase.ViewportWidthProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart for MultiScaleImageBase, with the same five typed properties, each aimed
    /// at the identical dependency property, and no _Source members.
    /// </summary>
    public class MultiScaleImageBaseTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Layer")]
        public ImageLayer Layer {
            get { return GetValue<ImageLayer>(MultiScaleImageBase.LayerProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.LayerProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "Source")]
        public MapImageSourceBase Source {
            get { return GetValue<MapImageSourceBase>(MultiScaleImageBase.SourceProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.SourceProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "UseSprings")]
        public bool UseSprings {
            get { return GetValue<bool>(MultiScaleImageBase.UseSpringsProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.UseSpringsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportOrigin")]
        public System.Windows.Point ViewportOrigin {
            get { return GetValue<System.Windows.Point>(MultiScaleImageBase.ViewportOriginProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.ViewportOriginProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MultiScaleImageBase), "ViewportWidth")]
        public double ViewportWidth {
            get { return GetValue<double>(MultiScaleImageBase.ViewportWidthProperty, typeof(MultiScaleImageBase)); }
            set {SetValue(MultiScaleImageBase.ViewportWidthProperty, value); }
        }
    }
}
