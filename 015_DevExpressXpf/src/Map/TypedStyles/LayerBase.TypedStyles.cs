/*
 * Wraps LayerBase's Bounds, MaxZoomLevel and MinZoomLevel dependency properties for typed styles
 * and triggers. LayerBaseStyle sits between MapElementStyle and layer styles such as
 * ImageLayerStyle, so these three wrappers are inherited by them. Getters pass LayerBase as owner
 * type to GetValue, and setters forward to SetValue unchanged. The style also offers a _Source
 * member for each property that routes a MarkupExtension through SetSource. Category("Behavior")
 * places every member in the same designer group.
 */
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;
namespace DevExpress.Xpf.Map.TypedStyles {
    public class LayerBaseStyle : MapElementStyle {
        protected override System.Type GetTargetType() {
            return typeof(LayerBase);
        }
        [DXTypedStyleDescription(typeof(LayerBase), "Bounds")]
        [Category("Behavior")]
        public CoordPointCollection Bounds {
            get { return GetValue<CoordPointCollection>(LayerBase.BoundsProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.BoundsProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LayerBase), "Bounds")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension Bounds_Source {
            get { return GetSource_(LayerBase.BoundsProperty); }
            set { SetSource(LayerBase.BoundsProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LayerBase), "MaxZoomLevel")]
        public double MaxZoomLevel {
            get { return GetValue<double>(LayerBase.MaxZoomLevelProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.MaxZoomLevelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LayerBase), "MaxZoomLevel")]
        [Category("Behavior")]
        public System.Windows.Markup.MarkupExtension MaxZoomLevel_Source {
            get { return GetSource_(LayerBase.MaxZoomLevelProperty); }
            set { SetSource(LayerBase.MaxZoomLevelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LayerBase), "MinZoomLevel")]
        [Category("Behavior")]
        public double MinZoomLevel {
            get { return GetValue<double>(LayerBase.MinZoomLevelProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.MinZoomLevelProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LayerBase), "MinZoomLevel")]
        public System.Windows.Markup.MarkupExtension MinZoomLevel_Source {
            get { return GetSource_(LayerBase.MinZoomLevelProperty); }
            set { SetSource(LayerBase.MinZoomLevelProperty, value); }
        }
    }
    /// <summary>
    /// Trigger counterpart with the same three typed properties and no _Source members. It derives
    /// from MapElementTriggerExtension, matching the style hierarchy.
    /// </summary>
    public class LayerBaseTriggerExtension : MapElementTriggerExtension {
        [DXTypedStyleDescription(typeof(LayerBase), "Bounds")]
        [Category("Behavior")]
        public CoordPointCollection Bounds {
            get { return GetValue<CoordPointCollection>(LayerBase.BoundsProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.BoundsProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(LayerBase), "MaxZoomLevel")]
        public double MaxZoomLevel {
            get { return GetValue<double>(LayerBase.MaxZoomLevelProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.MaxZoomLevelProperty, value); }
        }
        [DXTypedStyleDescription(typeof(LayerBase), "MinZoomLevel")]
        [Category("Behavior")]
        public double MinZoomLevel {
            get { return GetValue<double>(LayerBase.MinZoomLevelProperty, typeof(LayerBase)); }
            set {SetValue(LayerBase.MinZoomLevelProperty, value); }
        }
    }
}
