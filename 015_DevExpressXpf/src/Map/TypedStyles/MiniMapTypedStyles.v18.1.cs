/*
 * Maps the dependency properties of the MiniMap control onto typed style and trigger members.
 * These cover alignment, behavior, three boolean switches for scrolling, zooming and centering on
 * click, and the viewport template. Each style property has a value form, which calls GetValue
 * with MiniMap as the owner type and SetValue to write. It also has a _Source form that forwards a
 * markup extension to the base GetSource_ and SetSource under the same key. The trigger extension
 * carries the value forms and, in addition, Layers, which the style class does not declare.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region MiniMap
    /// <summary>
    /// Derives directly from MapElementStyle rather than from a legend style, so it does not
    /// inherit the MapLegendBase members declared in these styles.
    /// </summary>
    public class MiniMapStyle : MapElementStyle {
        protected override System.Type GetTargetType() { return typeof(MiniMap); }
        /// <summary>
        /// Alignment here is a MiniMapAlignment, a different type from the LegendAlignment on the
        /// legend styles. It is also categorized under Appearance, whereas the legend Alignment
        /// uses Layout.
        /// </summary>
        [Category("Appearance"), DXTypedStyleDescription(typeof(MiniMap), "Alignment")]
        public MiniMapAlignment Alignment { get { return GetValue<MiniMapAlignment>(MiniMap.AlignmentProperty, typeof(MiniMap)); } set { SetValue(MiniMap.AlignmentProperty, value); } }
        [DXTypedStyleDescription(typeof(MiniMap), "Alignment"), Category("Appearance")]
        public MarkupExtension Alignment_Source {
            get { return base.GetSource_(MiniMap.AlignmentProperty); }
            set { base.SetSource(MiniMap.AlignmentProperty, value); }
        }
        /// <summary>
        /// Behavior takes a MiniMapBehavior object, and Behavior_Source lets a binding or resource
        /// supply that object instead.
        /// </summary>
        [Category("Behavior"), DXTypedStyleDescription(typeof(MiniMap), "Behavior")]
        public MiniMapBehavior Behavior { get { return GetValue<MiniMapBehavior>(MiniMap.BehaviorProperty, typeof(MiniMap)); } set { SetValue(MiniMap.BehaviorProperty, value); } }
        [Category("Behavior"), DXTypedStyleDescription(typeof(MiniMap), "Behavior")]
        public MarkupExtension Behavior_Source {
            get { return base.GetSource_(MiniMap.BehaviorProperty); }
            set { base.SetSource(MiniMap.BehaviorProperty, value); }
        }
        /// <summary>
        /// EnableScrolling, EnableZooming and SetMapCenterOnClick all follow the same bool pattern.
        /// Their _Source forms let a binding tie each switch to a flag held elsewhere.
        /// </summary>
        [DXTypedStyleDescription(typeof(MiniMap), "EnableScrolling"), Category("Behavior")]
        public bool EnableScrolling { get { return GetValue<bool>(MiniMap.EnableScrollingProperty, typeof(MiniMap)); } set { SetValue(MiniMap.EnableScrollingProperty, value); } }
        [Category("Behavior"), DXTypedStyleDescription(typeof(MiniMap), "EnableScrolling")]
        public MarkupExtension EnableScrolling_Source {
            get { return base.GetSource_(MiniMap.EnableScrollingProperty); }
            set { base.SetSource(MiniMap.EnableScrollingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MiniMap), "EnableZooming"), Category("Behavior")]
        public bool EnableZooming { get { return GetValue<bool>(MiniMap.EnableZoomingProperty, typeof(MiniMap)); } set { SetValue(MiniMap.EnableZoomingProperty, value); } }
        [Category("Behavior"), DXTypedStyleDescription(typeof(MiniMap), "EnableZooming")]
        public MarkupExtension EnableZooming_Source {
            get { return base.GetSource_(MiniMap.EnableZoomingProperty); }
            set { base.SetSource(MiniMap.EnableZoomingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(MiniMap), "SetMapCenterOnClick"), Category("Behavior")]
        public bool SetMapCenterOnClick { get { return GetValue<bool>(MiniMap.SetMapCenterOnClickProperty, typeof(MiniMap)); } set { SetValue(MiniMap.SetMapCenterOnClickProperty, value); } }
        [DXTypedStyleDescription(typeof(MiniMap), "SetMapCenterOnClick"), Category("Behavior")]
        public MarkupExtension SetMapCenterOnClick_Source {
            get { return base.GetSource_(MiniMap.SetMapCenterOnClickProperty); }
            set { base.SetSource(MiniMap.SetMapCenterOnClickProperty, value); }
        }
        /// <summary>
        /// ViewportTemplate is a DataTemplate grouped under Presentation. Its _Source form accepts
        /// a resource reference to a shared template.
        /// </summary>
        [DXTypedStyleDescription(typeof(MiniMap), "ViewportTemplate"), Category("Presentation")]
        public System.Windows.DataTemplate ViewportTemplate { get { return GetValue<System.Windows.DataTemplate>(MiniMap.ViewportTemplateProperty, typeof(MiniMap)); } set { SetValue(MiniMap.ViewportTemplateProperty, value); } }
        [Category("Presentation"), DXTypedStyleDescription(typeof(MiniMap), "ViewportTemplate")]
        public MarkupExtension ViewportTemplate_Source {
            get { return base.GetSource_(MiniMap.ViewportTemplateProperty); }
            set { base.SetSource(MiniMap.ViewportTemplateProperty, value); }
        }
    }
    /// <summary>
    /// Each value property here uses the same dependency property key as its counterpart in
    /// MiniMapStyle.
    /// </summary>
    public class MiniMapTriggerExtension : MapElementTriggerExtension {
        [DXTypedStyleDescription(typeof(MiniMap), "Alignment"), Category("Appearance")]
        public MiniMapAlignment Alignment { get { return GetValue<MiniMapAlignment>(MiniMap.AlignmentProperty, typeof(MiniMap)); } set { SetValue(MiniMap.AlignmentProperty, value); } }
        [DXTypedStyleDescription(typeof(MiniMap), "Behavior"), Category("Behavior")]
        public MiniMapBehavior Behavior { get { return GetValue<MiniMapBehavior>(MiniMap.BehaviorProperty, typeof(MiniMap)); } set { SetValue(MiniMap.BehaviorProperty, value); } }
        [Category("Behavior"), DXTypedStyleDescription(typeof(MiniMap), "EnableScrolling")]
        public bool EnableScrolling { get { return GetValue<bool>(MiniMap.EnableScrollingProperty, typeof(MiniMap)); } set { SetValue(MiniMap.EnableScrollingProperty, value); } }
        [DXTypedStyleDescription(typeof(MiniMap), "EnableZooming"), Category("Behavior")]
        public bool EnableZooming { get { return GetValue<bool>(MiniMap.EnableZoomingProperty, typeof(MiniMap)); } set { SetValue(MiniMap.EnableZoomingProperty, value); } }
        [DXTypedStyleDescription(typeof(MiniMap), "SetMapCenterOnClick"), Category("Behavior")]
        public bool SetMapCenterOnClick { get { return GetValue<bool>(MiniMap.SetMapCenterOnClickProperty, typeof(MiniMap)); } set { SetValue(MiniMap.SetMapCenterOnClickProperty, value); } }
        [Category("Presentation"), DXTypedStyleDescription(typeof(MiniMap), "ViewportTemplate")]
        public System.Windows.DataTemplate ViewportTemplate { get { return GetValue<System.Windows.DataTemplate>(MiniMap.ViewportTemplateProperty, typeof(MiniMap)); } set { SetValue(MiniMap.ViewportTemplateProperty, value); } }
        /// <summary>
        /// Layers, typed as MiniMapLayerCollection, is declared only here; MiniMapStyle has neither
        /// a Layers nor a Layers_Source member.
        /// </summary>
        [Category("Data"), DXTypedStyleDescription(typeof(MiniMap), "Layers")]
        public MiniMapLayerCollection Layers { get { return GetValue<MiniMapLayerCollection>(MiniMap.LayersProperty, typeof(MiniMap)); } set { SetValue(MiniMap.LayersProperty, value); } }
    }
    #endregion MiniMap
}
