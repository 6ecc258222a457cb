/*
 * Gives XAML a typed style for FixedTotalSummaryItemsTextBlock that adds four of its dependency
 * properties to the content control style members it inherits. Each property comes as a pair, and
 * both halves are keyed by the same property identifier. The typed member hands a literal value to
 * GetValue/SetValue. The _Source member hands a MarkupExtension to GetSource_/SetSource.
 */
using System;
using System.Collections.Generic;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
    public  class FixedTotalSummaryItemsTextBlockStyle : global::System.Windows.Controls.TypedStyles.ContentControlStyle {
        /// <summary>
        /// Overrides the inherited content control target type so this style names
        /// FixedTotalSummaryItemsTextBlock instead.
        /// </summary>
        protected override Type GetTargetType() {
            return typeof(FixedTotalSummaryItemsTextBlock);
        }
        /// <summary>
        /// The attribute names the owner type and the property this member mirrors. When renaming,
        /// keep its string in step with the dependency property identifier used in the accessors.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "FixedTotalSummaryElementStyle")]
        public global::System.Windows.Style FixedTotalSummaryElementStyle {
            get { return GetValue<global::System.Windows.Style>(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty, value); }
        }
        /// <summary>
        /// Source form of FixedTotalSummaryElementStyle. It accepts a markup extension, such as a
        /// binding or resource reference, in place of a literal Style.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "FixedTotalSummaryElementStyle")]
        public MarkupExtension FixedTotalSummaryElementStyle_Source {
            get { return GetSource_(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty); }
            set { SetSource(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty, value); }
        }
        /// <summary>
        /// The string is stored and read under SummaryTextProperty. As in every getter of this
        /// class, the getter passes the owning type alongside the identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryText")]
        public global::System.String SummaryText {
            get { return GetValue<global::System.String>(FixedTotalSummaryItemsTextBlock.SummaryTextProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.SummaryTextProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryText")]
        public MarkupExtension SummaryText_Source {
            get { return GetSource_(FixedTotalSummaryItemsTextBlock.SummaryTextProperty); }
            set { SetSource(FixedTotalSummaryItemsTextBlock.SummaryTextProperty, value); }
        }
        /// <summary>
        /// SummaryTextInfo takes the grid's InlineCollectionInfo and is a separate property from
        /// SummaryText, so a style may set either or both.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryTextInfo")]
        public global::DevExpress.Xpf.Grid.InlineCollectionInfo SummaryTextInfo {
            get { return GetValue<global::DevExpress.Xpf.Grid.InlineCollectionInfo>(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty, value); }
        }
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryTextInfo")]
        public MarkupExtension SummaryTextInfo_Source {
            get { return GetSource_(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty); }
            set { SetSource(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty, value); }
        }
        /// <summary>
        /// The type is the IList interface of GridTotalSummaryData, so any implementing collection
        /// may be assigned; the setter passes that reference to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "TotalSummariesSource")]
        public global::System.Collections.Generic.IList<global::DevExpress.Xpf.Grid.GridTotalSummaryData> TotalSummariesSource {
            get { return GetValue<global::System.Collections.Generic.IList<global::DevExpress.Xpf.Grid.GridTotalSummaryData>>(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty, value); }
        }
        /// <summary>
        /// Markup-extension form of TotalSummariesSource, read back through GetSource_ with the
        /// same identifier the typed member uses.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "TotalSummariesSource")]
        public MarkupExtension TotalSummariesSource_Source {
            get { return GetSource_(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty); }
            set { SetSource(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty, value); }
        }
    }
}
