/*
 * Adds the Layer property of ItemsLayerLegend, typed as VectorLayer, to the typed style and
 * trigger hierarchy. The color and size legend styles derive from these classes, so they expose
 * Layer too.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region ItemsLayerLegend
    public class ItemsLayerLegendStyle : DataProviderLegendStyle {
        protected override System.Type GetTargetType() { return typeof(ItemsLayerLegend); }
        [DXTypedStyleDescription(typeof(ItemsLayerLegend), "Layer"), Category("Data")]
        public VectorLayer Layer { get { return GetValue<VectorLayer>(ItemsLayerLegend.LayerProperty, typeof(ItemsLayerLegend)); } set { SetValue(ItemsLayerLegend.LayerProperty, value); } }
        /// <summary>
        /// Layer_Source lets a markup extension, for example a binding to a layer defined
        /// elsewhere, supply the VectorLayer instead of an inline instance.
        /// </summary>
        [DXTypedStyleDescription(typeof(ItemsLayerLegend), "Layer"), Category("Data")]
        public MarkupExtension Layer_Source {
            get { return base.GetSource_(ItemsLayerLegend.LayerProperty); }
            set { base.SetSource(ItemsLayerLegend.LayerProperty, value); }
        }
    }
    /// <summary>
    /// The trigger counterpart sets Layer by value only.
    /// </summary>
    public class ItemsLayerLegendTriggerExtension : DataProviderLegendTriggerExtension {
        [DXTypedStyleDescription(typeof(ItemsLayerLegend), "Layer"), Category("Data")]
        public VectorLayer Layer { get { return GetValue<VectorLayer>(ItemsLayerLegend.LayerProperty, typeof(ItemsLayerLegend)); } set { SetValue(ItemsLayerLegend.LayerProperty, value); } }
    }
    #endregion ItemsLayerLegend
}
