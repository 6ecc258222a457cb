/*
 * Exposes the CustomItems and ItemTemplate dependency properties of ColorLegend as typed
 * properties, so a XAML style or trigger can set them by name. Each getter reads through GetValue
 * with ColorLegend as the owner type, and each setter writes through SetValue with the same
 * property key. The style pairs each value with a _Source form that takes a markup extension; the
 * trigger extension offers only the value forms.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region ColorLegend
    /// <summary>
    /// Inherits Layer and the legend base members from ItemsLayerLegendStyle and adds the two
    /// ColorLegend properties. GetTargetType narrows the target to ColorLegend.
    /// </summary>
    public class ColorLegendStyle : ItemsLayerLegendStyle {
        protected override System.Type GetTargetType() { return typeof(ColorLegend); }
        /// <summary>
        /// The style keeps no field of its own; the value goes straight to
        /// ColorLegend.CustomItemsProperty.
        /// </summary>
        [DXTypedStyleDescription(typeof(ColorLegend), "CustomItems"), Category("Data")]
        public ColorLegendItemCollection CustomItems { get { return GetValue<ColorLegendItemCollection>(ColorLegend.CustomItemsProperty, typeof(ColorLegend)); } set { SetValue(ColorLegend.CustomItemsProperty, value); } }
        /// <summary>
        /// Routes a markup extension, such as a binding or resource reference, through the base
        /// SetSource under CustomItemsProperty, the same key that CustomItems writes a literal to.
        /// </summary>
        [DXTypedStyleDescription(typeof(ColorLegend), "CustomItems"), Category("Data")]
        public MarkupExtension CustomItems_Source {
            get { return base.GetSource_(ColorLegend.CustomItemsProperty); }
            set { base.SetSource(ColorLegend.CustomItemsProperty, value); }
        }
        [Category("Presentation"), DXTypedStyleDescription(typeof(ColorLegend), "ItemTemplate")]
        public System.Windows.DataTemplate ItemTemplate { get { return GetValue<System.Windows.DataTemplate>(ColorLegend.ItemTemplateProperty, typeof(ColorLegend)); } set { SetValue(ColorLegend.ItemTemplateProperty, value); } }
        [Category("Presentation"), DXTypedStyleDescription(typeof(ColorLegend), "ItemTemplate")]
        public MarkupExtension ItemTemplate_Source {
            get { return base.GetSource_(ColorLegend.ItemTemplateProperty); }
            set { base.SetSource(ColorLegend.ItemTemplateProperty, value); }
        }
    }
    /// <summary>
    /// Declares no _Source members for these two properties, so a trigger sets them by value.
    /// </summary>
    public class ColorLegendTriggerExtension : ItemsLayerLegendTriggerExtension {
        [DXTypedStyleDescription(typeof(ColorLegend), "CustomItems"), Category("Data")]
        public ColorLegendItemCollection CustomItems { get { return GetValue<ColorLegendItemCollection>(ColorLegend.CustomItemsProperty, typeof(ColorLegend)); } set { SetValue(ColorLegend.CustomItemsProperty, value); } }
        [DXTypedStyleDescription(typeof(ColorLegend), "ItemTemplate"), Category("Presentation")]
        public System.Windows.DataTemplate ItemTemplate { get { return GetValue<System.Windows.DataTemplate>(ColorLegend.ItemTemplateProperty, typeof(ColorLegend)); } set { SetValue(ColorLegend.ItemTemplateProperty, value); } }
    }
    #endregion ColorLegend
}
