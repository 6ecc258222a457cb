/*
 * Exposes the dependency properties of SizeLegend to typed styles and triggers: CustomItems,
 * ItemFill, ItemStroke, ShowTickMarks and Type. These sit on top of Layer and the legend base
 * members inherited through ItemsLayerLegendStyle. Each style property has a value form, which
 * reads through GetValue with SizeLegend as the owner type and writes through SetValue. It also
 * has a _Source form that passes a markup extension to the base GetSource_ and SetSource. The
 * trigger extension carries the five value forms only.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region SizeLegend
    /// <summary>
    /// A sibling of ColorLegendStyle under ItemsLayerLegendStyle; GetTargetType returns SizeLegend.
    /// </summary>
    public class SizeLegendStyle : ItemsLayerLegendStyle {
        protected override System.Type GetTargetType() { return typeof(SizeLegend); }
        /// <summary>
        /// CustomItems here is a SizeLegendItemCollection keyed on SizeLegend.CustomItemsProperty,
        /// separate from the ColorLegend member of the same name and its ColorLegendItemCollection
        /// type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SizeLegend), "CustomItems"), Category("Data")]
        public SizeLegendItemCollection CustomItems { get { return GetValue<SizeLegendItemCollection>(SizeLegend.CustomItemsProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.CustomItemsProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "CustomItems"), Category("Data")]
        public MarkupExtension CustomItems_Source {
            get { return base.GetSource_(SizeLegend.CustomItemsProperty); }
            set { base.SetSource(SizeLegend.CustomItemsProperty, value); }
        }
        /// <summary>
        /// ItemFill and ItemStroke take Brush values. Through their _Source forms, a brush can come
        /// from a resource reference or a binding instead of inline markup.
        /// </summary>
        [DXTypedStyleDescription(typeof(SizeLegend), "ItemFill"), Category("Appearance")]
        public System.Windows.Media.Brush ItemFill { get { return GetValue<System.Windows.Media.Brush>(SizeLegend.ItemFillProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ItemFillProperty, value); } }
        [Category("Appearance"), DXTypedStyleDescription(typeof(SizeLegend), "ItemFill")]
        public MarkupExtension ItemFill_Source {
            get { return base.GetSource_(SizeLegend.ItemFillProperty); }
            set { base.SetSource(SizeLegend.ItemFillProperty, value); }
        }
        [Category("Appearance"), DXTypedStyleDescription(typeof(SizeLegend), "ItemStroke")]
        public System.Windows.Media.Brush ItemStroke { get { return GetValue<System.Windows.Media.Brush>(SizeLegend.ItemStrokeProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ItemStrokeProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "ItemStroke"), Category("Appearance")]
        public MarkupExtension ItemStroke_Source {
            get { return base.GetSource_(SizeLegend.ItemStrokeProperty); }
            set { base.SetSource(SizeLegend.ItemStrokeProperty, value); }
        }
        /// <summary>
        /// ShowTickMarks is a boolean grouped under Layout, together with Type.
        /// </summary>
        [DXTypedStyleDescription(typeof(SizeLegend), "ShowTickMarks"), Category("Layout")]
        public bool ShowTickMarks { get { return GetValue<bool>(SizeLegend.ShowTickMarksProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ShowTickMarksProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "ShowTickMarks"), Category("Layout")]
        public MarkupExtension ShowTickMarks_Source {
            get { return base.GetSource_(SizeLegend.ShowTickMarksProperty); }
            set { base.SetSource(SizeLegend.ShowTickMarksProperty, value); }
        }
        /// <summary>
        /// Type holds a SizeLegendType value and, like ShowTickMarks, can be bound through its
        /// _Source form.
        /// </summary>
        [DXTypedStyleDescription(typeof(SizeLegend), "Type"), Category("Layout")]
        public SizeLegendType Type { get { return GetValue<SizeLegendType>(SizeLegend.TypeProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.TypeProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "Type"), Category("Layout")]
        public MarkupExtension Type_Source {
            get { return base.GetSource_(SizeLegend.TypeProperty); }
            set { base.SetSource(SizeLegend.TypeProperty, value); }
        }
    }
    /// <summary>
    /// Inherits Layer from ItemsLayerLegendTriggerExtension and adds the five SizeLegend value
    /// properties, with no _Source forms.
    /// </summary>
    public class SizeLegendTriggerExtension : ItemsLayerLegendTriggerExtension {
        [DXTypedStyleDescription(typeof(SizeLegend), "CustomItems"), Category("Data")]
        public SizeLegendItemCollection CustomItems { get { return GetValue<SizeLegendItemCollection>(SizeLegend.CustomItemsProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.CustomItemsProperty, value); } }
        [Category("Appearance"), DXTypedStyleDescription(typeof(SizeLegend), "ItemFill")]
        public System.Windows.Media.Brush ItemFill { get { return GetValue<System.Windows.Media.Brush>(SizeLegend.ItemFillProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ItemFillProperty, value); } }
        [Category("Appearance"), DXTypedStyleDescription(typeof(SizeLegend), "ItemStroke")]
        public System.Windows.Media.Brush ItemStroke { get { return GetValue<System.Windows.Media.Brush>(SizeLegend.ItemStrokeProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ItemStrokeProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "ShowTickMarks"), Category("Layout")]
        public bool ShowTickMarks { get { return GetValue<bool>(SizeLegend.ShowTickMarksProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.ShowTickMarksProperty, value); } }
        [DXTypedStyleDescription(typeof(SizeLegend), "Type"), Category("Layout")]
        public SizeLegendType Type { get { return GetValue<SizeLegendType>(SizeLegend.TypeProperty, typeof(SizeLegend)); } set { SetValue(SizeLegend.TypeProperty, value); } }
    }
    #endregion SizeLegend
}
