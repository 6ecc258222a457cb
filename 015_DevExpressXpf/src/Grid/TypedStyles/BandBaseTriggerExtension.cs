/*
 * Gives a trigger extension typed access to BandBase dependency properties, matching the band
 * style class member for member. Each member reads through GetValue with the BandBase key and
 * owner type, and writes through SetValue with the key alone. Unlike the style, it has no _Source
 * twins and no GetTargetType override, so each member here carries a literal value only. It adds
 * ActualPrintBandHeaderStyle, which the style class does not expose.
 */
namespace DevExpress.Xpf.Grid.TypedStyles {
    /// <summary>
    /// Inherits the GetValue and SetValue helpers the members call, and only adds the BandBase keys
    /// on top of BaseColumnTriggerExtension.
    /// </summary>
    public class BandBaseTriggerExtension : BaseColumnTriggerExtension {
        /// <summary>
        /// Each member mirrors the typed member of the same name in the band style class, with the
        /// same key, value type and description string. Keeping the two classes in step means
        /// adding a matching member here whenever one is added there.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandCellSeparatorColor")]
        public System.Windows.Media.Brush BandCellSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(BandBase.BandCellSeparatorColorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandCellSeparatorColorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorStyle")]
        public System.Windows.Style BandGeneratorStyle { get { return GetValue<System.Windows.Style>(BandBase.BandGeneratorStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplate")]
        public System.Windows.DataTemplate BandGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(BandBase.BandGeneratorTemplateProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector BandGeneratorTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(BandBase.BandGeneratorTemplateSelectorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandHeaderSeparatorColor")]
        public System.Windows.Media.Brush BandHeaderSeparatorColor { get { return GetValue<System.Windows.Media.Brush>(BandBase.BandHeaderSeparatorColorProperty, typeof(BandBase)); } set { SetValue(BandBase.BandHeaderSeparatorColorProperty, value); } }
        /// <summary>
        /// BandSeparatorWidth stays Nullable&lt;double&gt; here as in the style, so a trigger can
        /// assign null to it. GridColumn, GridRow and OverlayHeaderByChildren use non-nullable int
        /// and bool.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSeparatorWidth")]
        public System.Nullable<double> BandSeparatorWidth { get { return GetValue<System.Nullable<double>>(BandBase.BandSeparatorWidthProperty, typeof(BandBase)); } set { SetValue(BandBase.BandSeparatorWidthProperty, value); } }
        /// <summary>
        /// The category attributes match those on the style's members: Layout here and on
        /// OverlayHeaderByChildren, and Appearance Print on both print header styles.
        /// </summary>
        [System.ComponentModel.Category("Layout")]
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandSerializationName")]
        public string BandSerializationName { get { return GetValue<string>(BandBase.BandSerializationNameProperty, typeof(BandBase)); } set { SetValue(BandBase.BandSerializationNameProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "BandsSource")]
        public System.Collections.IEnumerable BandsSource { get { return GetValue<System.Collections.IEnumerable>(BandBase.BandsSourceProperty, typeof(BandBase)); } set { SetValue(BandBase.BandsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorStyle")]
        public System.Windows.Style ColumnGeneratorStyle { get { return GetValue<System.Windows.Style>(BandBase.ColumnGeneratorStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorStyleProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplate")]
        public System.Windows.DataTemplate ColumnGeneratorTemplate { get { return GetValue<System.Windows.DataTemplate>(BandBase.ColumnGeneratorTemplateProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorTemplateProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnGeneratorTemplateSelector")]
        public System.Windows.Controls.DataTemplateSelector ColumnGeneratorTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(BandBase.ColumnGeneratorTemplateSelectorProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnGeneratorTemplateSelectorProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ColumnsSource")]
        public System.Collections.IEnumerable ColumnsSource { get { return GetValue<System.Collections.IEnumerable>(BandBase.ColumnsSourceProperty, typeof(BandBase)); } set { SetValue(BandBase.ColumnsSourceProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "OverlayHeaderByChildren")]
        [System.ComponentModel.Category("Layout")]
        public bool OverlayHeaderByChildren { get { return GetValue<bool>(BandBase.OverlayHeaderByChildrenProperty, typeof(BandBase)); } set { SetValue(BandBase.OverlayHeaderByChildrenProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "PrintBandHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style PrintBandHeaderStyle { get { return GetValue<System.Windows.Style>(BandBase.PrintBandHeaderStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.PrintBandHeaderStyleProperty, value); } }
        /// <summary>
        /// GridColumn and GridRow pass ints straight to SetValue, with no range check in this
        /// class.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridColumn")]
        public int GridColumn { get { return GetValue<int>(BandBase.GridColumnProperty, typeof(BandBase)); } set { SetValue(BandBase.GridColumnProperty, value); } }
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "GridRow")]
        public int GridRow { get { return GetValue<int>(BandBase.GridRowProperty, typeof(BandBase)); } set { SetValue(BandBase.GridRowProperty, value); } }
        /// <summary>
        /// ActualPrintBandHeaderStyle appears only in this class. It is read and set through its
        /// own key, ActualPrintBandHeaderStyleProperty, not the PrintBandHeaderStyle key, so values
        /// set on either member go to separate dependency properties.
        /// </summary>
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(BandBase), "ActualPrintBandHeaderStyle")]
        [System.ComponentModel.Category("Appearance Print")]
        public System.Windows.Style ActualPrintBandHeaderStyle { get { return GetValue<System.Windows.Style>(BandBase.ActualPrintBandHeaderStyleProperty, typeof(BandBase)); } set { SetValue(BandBase.ActualPrintBandHeaderStyleProperty, value); } }
    }
}
