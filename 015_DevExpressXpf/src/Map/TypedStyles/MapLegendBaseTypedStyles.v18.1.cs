/*
 * Defines the style and trigger extension that every legend style in these files builds on.
 * Together they expose five MapLegendBase dependency properties: Alignment, Description, Header,
 * ItemLabelTemplate and RangeStopsFormat. Each style property reads through GetValue with
 * MapLegendBase as the owner type and writes through SetValue. Each also has a _Source twin that
 * hands a markup extension to the base GetSource_ and SetSource for the same property key. Derived
 * styles inherit all of these; a SizeLegendStyle, for example, can set Header without declaring
 * it.
 */
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Map;
using System.Windows.Markup;
using System.ComponentModel;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Map.TypedStyles {
    #region MapLegendBase
    /// <summary>
    /// Derives from MapElementStyle, so the element-level members come with it. GetTargetType
    /// returns MapLegendBase here, and each derived legend style overrides it with its own type.
    /// </summary>
    public class MapLegendBaseStyle : MapElementStyle {
        protected override System.Type GetTargetType() { return typeof(MapLegendBase); }
        /// <summary>
        /// The Category attribute groups this property under Layout in a designer property grid;
        /// the text and template properties below use Appearance and Presentation.
        /// </summary>
        [Category("Layout"), DXTypedStyleDescription(typeof(MapLegendBase), "Alignment")]
        public LegendAlignment Alignment { get { return GetValue<LegendAlignment>(MapLegendBase.AlignmentProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.AlignmentProperty, value); } }
        [Category("Layout"), DXTypedStyleDescription(typeof(MapLegendBase), "Alignment")]
        public MarkupExtension Alignment_Source {
            get { return base.GetSource_(MapLegendBase.AlignmentProperty); }
            set { base.SetSource(MapLegendBase.AlignmentProperty, value); }
        }
        /// <summary>
        /// Description and Header are plain strings. Their _Source twins let a markup extension,
        /// such as a resource lookup, provide the text instead of a literal.
        /// </summary>
        [DXTypedStyleDescription(typeof(MapLegendBase), "Description"), Category("Appearance")]
        public string Description { get { return GetValue<string>(MapLegendBase.DescriptionProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.DescriptionProperty, value); } }
        [DXTypedStyleDescription(typeof(MapLegendBase), "Description"), Category("Appearance")]
        public MarkupExtension Description_Source {
            get { return base.GetSource_(MapLegendBase.DescriptionProperty); }
            set { base.SetSource(MapLegendBase.DescriptionProperty, value); }
        }
        [Category("Appearance"), DXTypedStyleDescription(typeof(MapLegendBase), "Header")]
        public string Header { get { return GetValue<string>(MapLegendBase.HeaderProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.HeaderProperty, value); } }
        [DXTypedStyleDescription(typeof(MapLegendBase), "Header"), Category("Appearance")]
        public MarkupExtension Header_Source {
            get { return base.GetSource_(MapLegendBase.HeaderProperty); }
            set { base.SetSource(MapLegendBase.HeaderProperty, value); }
        }
        /// <summary>
        /// Keyed on MapLegendBase.ItemLabelTemplateProperty, not on the LabeledItemsControl field
        /// of the same name.
        /// </summary>
        [Category("Presentation"), DXTypedStyleDescription(typeof(MapLegendBase), "ItemLabelTemplate")]
        public System.Windows.DataTemplate ItemLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(MapLegendBase.ItemLabelTemplateProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.ItemLabelTemplateProperty, value); } }
        [DXTypedStyleDescription(typeof(MapLegendBase), "ItemLabelTemplate"), Category("Presentation")]
        public MarkupExtension ItemLabelTemplate_Source {
            get { return base.GetSource_(MapLegendBase.ItemLabelTemplateProperty); }
            set { base.SetSource(MapLegendBase.ItemLabelTemplateProperty, value); }
        }
        /// <summary>
        /// RangeStopsFormat is stored as a string; how it is applied to range stop values is
        /// decided by MapLegendBase, not here.
        /// </summary>
        [Category("Appearance"), DXTypedStyleDescription(typeof(MapLegendBase), "RangeStopsFormat")]
        public string RangeStopsFormat { get { return GetValue<string>(MapLegendBase.RangeStopsFormatProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.RangeStopsFormatProperty, value); } }
        [DXTypedStyleDescription(typeof(MapLegendBase), "RangeStopsFormat"), Category("Appearance")]
        public MarkupExtension RangeStopsFormat_Source {
            get { return base.GetSource_(MapLegendBase.RangeStopsFormatProperty); }
            set { base.SetSource(MapLegendBase.RangeStopsFormatProperty, value); }
        }
    }
    /// <summary>
    /// Repeats the five value properties with the same property keys but without _Source forms, so
    /// trigger setters take direct values.
    /// </summary>
    public class MapLegendBaseTriggerExtension : MapElementTriggerExtension {
        [Category("Layout"), DXTypedStyleDescription(typeof(MapLegendBase), "Alignment")]
        public LegendAlignment Alignment { get { return GetValue<LegendAlignment>(MapLegendBase.AlignmentProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.AlignmentProperty, value); } }
        [DXTypedStyleDescription(typeof(MapLegendBase), "Description"), Category("Appearance")]
        public string Description { get { return GetValue<string>(MapLegendBase.DescriptionProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.DescriptionProperty, value); } }
        [Category("Appearance"), DXTypedStyleDescription(typeof(MapLegendBase), "Header")]
        public string Header { get { return GetValue<string>(MapLegendBase.HeaderProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.HeaderProperty, value); } }
        [Category("Presentation"), DXTypedStyleDescription(typeof(MapLegendBase), "ItemLabelTemplate")]
        public System.Windows.DataTemplate ItemLabelTemplate { get { return GetValue<System.Windows.DataTemplate>(MapLegendBase.ItemLabelTemplateProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.ItemLabelTemplateProperty, value); } }
        [Category("Appearance"), DXTypedStyleDescription(typeof(MapLegendBase), "RangeStopsFormat")]
        public string RangeStopsFormat { get { return GetValue<string>(MapLegendBase.RangeStopsFormatProperty, typeof(MapLegendBase)); } set { SetValue(MapLegendBase.RangeStopsFormatProperty, value); } }
    }
    #endregion MapLegendBase
}
