/*
 * Typed style for ChartRangeControlClient, the client that takes its data through ItemsSource. It
 * adds the members that point the client at that data (ItemsSource, ArgumentDataMember,
 * ValueDataMember), plus an argument label format, the grid spacing and the View object. As in the
 * base style, each value has a typed member through GetValue/SetValue and a _Source member that
 * handles a MarkupExtension through GetSource_/SetSource. Both members of each pair are keyed by
 * the same ChartRangeControlClient dependency property. The DateTime and numeric client styles
 * derive from this class.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class ChartRangeControlClientStyle : ChartRangeControlClientBaseStyle {
        /// <summary>
        /// Overridden again in the DateTime and numeric styles below, so this value holds only for
        /// styles created from this class itself.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ChartRangeControlClient); }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentDataMember")]
        public string ArgumentDataMember {
            // Names a member of the items in ItemsSource as a string; the style stores the name
            // and does not check it against the items.
            get { return GetValue<string>(ChartRangeControlClient.ArgumentDataMemberProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ArgumentDataMemberProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentDataMember")]
        public MarkupExtension ArgumentDataMember_Source {
            get { return GetSource_(ChartRangeControlClient.ArgumentDataMemberProperty); }
            set { SetSource(ChartRangeControlClient.ArgumentDataMemberProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentLabelFormatString")]
        public string ArgumentLabelFormatString {
            // Kept apart from ThumbLabelFormatString in the base style; this one applies to the
            // argument labels.
            get { return GetValue<string>(ChartRangeControlClient.ArgumentLabelFormatStringProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ArgumentLabelFormatStringProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ArgumentLabelFormatString")]
        public MarkupExtension ArgumentLabelFormatString_Source {
            get { return GetSource_(ChartRangeControlClient.ArgumentLabelFormatStringProperty); }
            set { SetSource(ChartRangeControlClient.ArgumentLabelFormatStringProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "GridSpacing")]
        public double GridSpacing {
            // A double with no range check here, so zero or negative spacing passes straight to
            // SetValue.
            get { return GetValue<double>(ChartRangeControlClient.GridSpacingProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.GridSpacingProperty, value); }
        }
        [Category("Layout")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "GridSpacing")]
        public MarkupExtension GridSpacing_Source {
            get { return GetSource_(ChartRangeControlClient.GridSpacingProperty); }
            set { SetSource(ChartRangeControlClient.GridSpacingProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ItemsSource")]
        public object ItemsSource {
            // Typed as object, so any value, collection or not, is accepted at this level.
            get { return GetValue<object>(ChartRangeControlClient.ItemsSourceProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ItemsSourceProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ItemsSource")]
        public MarkupExtension ItemsSource_Source {
            // A Binding derives from MarkupExtension, so this member can carry a data binding for
            // the items.
            get { return GetSource_(ChartRangeControlClient.ItemsSourceProperty); }
            set { SetSource(ChartRangeControlClient.ItemsSourceProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ValueDataMember")]
        public string ValueDataMember {
            get { return GetValue<string>(ChartRangeControlClient.ValueDataMemberProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ValueDataMemberProperty, value); }
        }
        [Category("Data")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "ValueDataMember")]
        public MarkupExtension ValueDataMember_Source {
            get { return GetSource_(ChartRangeControlClient.ValueDataMemberProperty); }
            set { SetSource(ChartRangeControlClient.ValueDataMemberProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "View")]
        public RangeControlClientView View {
            // Takes a whole RangeControlClientView object, whose own Brush can be styled with
            // RangeControlClientViewStyle further down.
            get { return GetValue<RangeControlClientView>(ChartRangeControlClient.ViewProperty, typeof(ChartRangeControlClient)); }
            set { SetValue(ChartRangeControlClient.ViewProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClient), "View")]
        public MarkupExtension View_Source {
            get { return GetSource_(ChartRangeControlClient.ViewProperty); }
            set { SetSource(ChartRangeControlClient.ViewProperty, value); }
        }
    }
}
