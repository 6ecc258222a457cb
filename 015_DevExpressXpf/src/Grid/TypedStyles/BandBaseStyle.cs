/*
 * Exposes the BandBase dependency properties as strongly typed members of a style object. Every
 * property comes as a pair of members keyed by the same BandBase dependency property. The plain
 * member carries a literal value through GetValue and SetValue. Its _Source twin carries a
 * MarkupExtension through GetSource_ and SetSource. GetTargetType ties the whole object to
 * BandBase, and each member is tagged with DXTypedStyleDescription naming the BandBase property it
 * maps to.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
    /// <summary>
    /// Adds the BandBase members on top of whatever BaseColumnStyle supplies, and keys every member
    /// by a BandBase dependency property to match the type GetTargetType reports.
    /// </summary>
    public class BandBaseStyle : BaseColumnStyle {
        /// <summary>
        /// Returns BandBase as the target type, the same class that owns every dependency property
        /// key and owner type passed in the members below.
        /// </summary>
        protected override System.Type GetTargetType() { return typeof(BandBase); }
        /// <summary>
        /// The description attribute names the BandBase property as a string, so it has to be kept
        /// equal to the member name by hand, and renaming a member means changing both. The getter
        /// passes typeof(BandBase) as the owner alongside the key, while the setter passes only the
        /// key.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandCellSeparatorColor")]
        public System.Windows.Media.Brush BandCellSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(BandBase.BandCellSeparatorColorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandCellSeparatorColorProperty, value); } }
        /// <summary>
        /// This _Source twin stores a MarkupExtension, such as a binding or resource reference, for
        /// the same key as BandCellSeparatorColor. It reads through GetSource_ rather than
        /// GetValue, so the typed getter and this one see the property through different calls.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandCellSeparatorColor")]
        public System.Windows.Markup.MarkupExtension BandCellSeparatorColor_Source { get { return GetSource_(BandBase.BandCellSeparatorColorProperty); } set { SetSource(BandBase.BandCellSeparatorColorProperty, value); } }
        /// <summary>
        /// Generator style, template and template selector come as three separate pairs for bands,
        /// and again for columns further down. Each pair follows the same GetValue/SetValue and
        /// GetSource_/SetSource pattern; only the key and the value type change.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorStyle")]
        public System.Windows.Style BandGeneratorStyle { get { return GetValue<System.Windows.Style>(BandBase.BandGeneratorStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorStyle")]
        public System.Windows.Markup.MarkupExtension BandGeneratorStyle_Source { get { return GetSource_(BandBase.BandGeneratorStyleProperty); } set { SetSource(BandBase.BandGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplate")]
        public System.Windows.DataTemplate BandGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(BandBase.BandGeneratorTemplateProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplate")]
        public System.Windows.Markup.MarkupExtension BandGeneratorTemplate_Source { get { return GetSource_(BandBase.BandGeneratorTemplateProperty); } set { SetSource(BandBase.BandGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector BandGeneratorTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(BandBase.BandGeneratorTemplateSelectorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplateSelector")]
        public System.Windows.Markup.MarkupExtension BandGeneratorTemplateSelector_Source { get { return GetSource_(BandBase.BandGeneratorTemplateSelectorProperty); } set { SetSource(BandBase.BandGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandHeaderSeparatorColor")]
        public System.Windows.Media.Brush BandHeaderSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(BandBase.BandHeaderSeparatorColorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandHeaderSeparatorColorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandHeaderSeparatorColor")]
        public System.Windows.Markup.MarkupExtension BandHeaderSeparatorColor_Source { get { return GetSource_(BandBase.BandHeaderSeparatorColorProperty); } set { SetSource(BandBase.BandHeaderSeparatorColorProperty, value); } }
        /// <summary>
        /// BandSeparatorWidth is typed Nullable&lt;double&gt;, so GetValue is asked for a double?
        /// and null can be assigned through this member. The other value-typed members,
        /// OverlayHeaderByChildren, GridColumn and GridRow, use non-nullable bool and int instead.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSeparatorWidth")]
        public System.Nullable<double> BandSeparatorWidth { get { return GetValue<System.Nullable<double>>(BandBase.BandSeparatorWidthProperty, typeof(BandBase)); } set { SetValue(BandBase.BandSeparatorWidthProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSeparatorWidth")]
        public System.Windows.Markup.MarkupExtension BandSeparatorWidth_Source { get { return GetSource_(BandBase.BandSeparatorWidthProperty); } set { SetSource(BandBase.BandSeparatorWidthProperty, value); } }
        /// <summary>
        /// The Layout category is placed on both members of the pair, so the typed member and its
        /// _Source twin fall under the same category. The order of Category and
        /// DXTypedStyleDescription varies between pairs and makes no difference to either
        /// attribute.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSerializationName")]
        public string BandSerializationName { get { return GetValue<string>(BandBase.BandSerializationNameProperty, typeof(BandBase)); } set { SetValue(BandBase.BandSerializationNameProperty, value); } }
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSerializationName")]
        public System.Windows.Markup.MarkupExtension BandSerializationName_Source { get { return GetSource_(BandBase.BandSerializationNameProperty); } set { SetSource(BandBase.BandSerializationNameProperty, value); } }
        /// <summary>
        /// BandsSource and ColumnsSource are typed as non-generic IEnumerable, so any collection
        /// can be assigned, and this class hands the value to SetValue as given.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandsSource")]
        public System.Collections.IEnumerable BandsSource { get { return GetValue<System.Collections.IEnumerable>(BandBase.BandsSourceProperty, typeof(BandBase)); } set { SetValue(BandBase.BandsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandsSource")]
        public System.Windows.Markup.MarkupExtension BandsSource_Source { get { return GetSource_(BandBase.BandsSourceProperty); } set { SetSource(BandBase.BandsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorStyle")]
        public System.Windows.Style ColumnGeneratorStyle { get { return GetValue<System.Windows.Style>(BandBase.ColumnGeneratorStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorStyle")]
        public System.Windows.Markup.MarkupExtension ColumnGeneratorStyle_Source { get { return GetSource_(BandBase.ColumnGeneratorStyleProperty); } set { SetSource(BandBase.ColumnGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplate")]
        public System.Windows.DataTemplate ColumnGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(BandBase.ColumnGeneratorTemplateProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplate")]
        public System.Windows.Markup.MarkupExtension ColumnGeneratorTemplate_Source { get { return GetSource_(BandBase.ColumnGeneratorTemplateProperty); } set { SetSource(BandBase.ColumnGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ColumnGeneratorTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(BandBase.ColumnGeneratorTemplateSelectorProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplateSelector")]
        public System.Windows.Markup.MarkupExtension ColumnGeneratorTemplateSelector_Source { get { return GetSource_(BandBase.ColumnGeneratorTemplateSelectorProperty); } set { SetSource(BandBase.ColumnGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnsSource")]
        public System.Collections.IEnumerable ColumnsSource { get { return GetValue<System.Collections.IEnumerable>(BandBase.ColumnsSourceProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnsSource")]
        public System.Windows.Markup.MarkupExtension ColumnsSource_Source { get { return GetSource_(BandBase.ColumnsSourceProperty); } set { SetSource(BandBase.ColumnsSourceProperty, value); } }
        /// <summary>
        /// Unlike BandSeparatorWidth, this value-typed member uses plain bool, so null cannot be
        /// assigned through it. A markup-provided value goes through OverlayHeaderByChildren_Source
        /// instead.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "OverlayHeaderByChildren")]
        [System.ComponentModel.Category("Layout")]
        public bool OverlayHeaderByChildren { get { return GetValue<bool>(BandBase.OverlayHeaderByChildrenProperty, typeof(BandBase)); } set { SetValue(BandBase.OverlayHeaderByChildrenProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "OverlayHeaderByChildren")]
        [System.ComponentModel.Category("Layout")]
        public System.Windows.Markup.MarkupExtension OverlayHeaderByChildren_Source { get { return GetSource_(BandBase.OverlayHeaderByChildrenProperty); } set { SetSource(BandBase.OverlayHeaderByChildrenProperty, value); } }
        /// <summary>
        /// PrintBandHeaderStyle is filed under the Appearance Print category. The trigger extension
        /// also exposes ActualPrintBandHeaderStyle, which this style has no member for.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "PrintBandHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style PrintBandHeaderStyle { get { return GetValue<System.Windows.Style>(BandBase.PrintBandHeaderStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.PrintBandHeaderStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "PrintBandHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Markup.MarkupExtension PrintBandHeaderStyle_Source { get { return GetSource_(BandBase.PrintBandHeaderStyleProperty); } set { SetSource(BandBase.PrintBandHeaderStyleProperty, value); } }
        /// <summary>
        /// GridColumn and GridRow take plain int values, and this class does no range checking
        /// before passing them to SetValue.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridColumn")]
        public int GridColumn { get { return GetValue<int>(BandBase.GridColumnProperty, typeof(BandBase)); } set { SetValue(BandBase.GridColumnProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridColumn")]
        public System.Windows.Markup.MarkupExtension GridColumn_Source { get { return GetSource_(BandBase.GridColumnProperty); } set { SetSource(BandBase.GridColumnProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridRow")]
        public int GridRow { get { return GetValue<int>(BandBase.GridRowProperty, typeof(BandBase)); } set { SetValue(BandBase.GridRowProperty, value); } }
        /// <summary>
        /// This is the last pair. A further BandBase property follows the same pattern: add a typed
        /// member and a _Source member with the same key and the same description string.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridRow")]
        public System.Windows.Markup.MarkupExtension GridRow_Source { get { return GetSource_(BandBase.GridRowProperty); } set { SetSource(BandBase.GridRowProperty, value); } }
    }
}
