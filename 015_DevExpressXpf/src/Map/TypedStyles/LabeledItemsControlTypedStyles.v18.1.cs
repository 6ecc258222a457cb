/*
 * Exposes ItemLabelTemplate of LabeledItemsControl to typed styles and triggers, on top of the
 * items-control members inherited from ItemsControlStyle and ItemsControlTriggerExtension. The
 * style holds a value form and a _Source form of the property; the trigger holds the value form.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region LabeledItemsControl
    public class LabeledItemsControlStyle : ItemsControlStyle {
        protected override System.Type GetTargetType() { return typeof(LabeledItemsControl); }
        /// <summary>
        /// Keyed on LabeledItemsControl.ItemLabelTemplateProperty, not on the MapLegendBase field
        /// of the same name that the legend styles use.
        /// </summary>
        [Category("Presentation"), DXTypedStyleDescription(typeof(LabeledItemsControl), "ItemLabelTemplate")]
        public System.Windows.DataTemplate ItemLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(LabeledItemsControl.ItemLabelTemplateProperty, typeof(LabeledItemsControl)); } set { SetValue(LabeledItemsControl.ItemLabelTemplateProperty, value); } }
        /// <summary>
        /// The _Source form passes a markup extension, such as a resource reference to a shared
        /// DataTemplate, to the base SetSource under the same key.
        /// </summary>
        [DXTypedStyleDescription(typeof(LabeledItemsControl), "ItemLabelTemplate"), Category("Presentation")]
        public MarkupExtension ItemLabelTemplate_Source {
            get { return base.GetSource_(LabeledItemsControl.ItemLabelTemplateProperty); }
            set { base.SetSource(LabeledItemsControl.ItemLabelTemplateProperty, value); }
        }
    }
    /// <summary>
    /// Mirrors the value property, so a trigger can swap the label template while its condition
    /// holds.
    /// </summary>
    public class LabeledItemsControlTriggerExtension : ItemsControlTriggerExtension {
        [Category("Presentation"), DXTypedStyleDescription(typeof(LabeledItemsControl), "ItemLabelTemplate")]
        public System.Windows.DataTemplate ItemLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(LabeledItemsControl.ItemLabelTemplateProperty, typeof(LabeledItemsControl)); } set { SetValue(LabeledItemsControl.ItemLabelTemplateProperty, value); } }
    }
    #endregion LabeledItemsControl
}
