/*
 * Lets a typed trigger set conditions on four FixedTotalSummaryItemsTextBlock properties, in
 * addition to those inherited from the content control trigger extension. Each member forwards its
 * value to GetValue/SetValue with that property's identifier, the same identifiers the matching
 * style class uses. Unlike the style, this class has no markup-extension source members.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Xaml;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Grid.TypedStyles {
    public  class FixedTotalSummaryItemsTextBlockTriggerExtension : global::System.Windows.Controls.TypedStyles.ContentControlTriggerExtension {
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "FixedTotalSummaryElementStyle")]
        public global::System.Windows.Style FixedTotalSummaryElementStyle {
            get { return GetValue<global::System.Windows.Style>(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.FixedTotalSummaryElementStyleProperty, value); }
        }
        /// <summary>
        /// String condition on SummaryText. As in the style class, the getter passes the owning
        /// type with the identifier.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryText")]
        public global::System.String SummaryText {
            get { return GetValue<global::System.String>(FixedTotalSummaryItemsTextBlock.SummaryTextProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.SummaryTextProperty, value); }
        }
        /// <summary>
        /// Condition on SummaryTextInfo, a property separate from SummaryText, so a trigger can
        /// watch either one.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "SummaryTextInfo")]
        public global::DevExpress.Xpf.Grid.InlineCollectionInfo SummaryTextInfo {
            get { return GetValue<global::DevExpress.Xpf.Grid.InlineCollectionInfo>(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.SummaryTextInfoProperty, value); }
        }
        /// <summary>
        /// The condition is typed as the IList interface of GridTotalSummaryData, so any
        /// implementing list may be assigned as the value.
        /// </summary>
        [DXTypedStyleDescription(typeof(FixedTotalSummaryItemsTextBlock), "TotalSummariesSource")]
        public global::System.Collections.Generic.IList<global::DevExpress.Xpf.Grid.GridTotalSummaryData> TotalSummariesSource {
            get { return GetValue<global::System.Collections.Generic.IList<global::DevExpress.Xpf.Grid.GridTotalSummaryData>>(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty, typeof(FixedTotalSummaryItemsTextBlock)); }
            set { SetValue(FixedTotalSummaryItemsTextBlock.TotalSummariesSourceProperty, value); }
        }
    }
}
