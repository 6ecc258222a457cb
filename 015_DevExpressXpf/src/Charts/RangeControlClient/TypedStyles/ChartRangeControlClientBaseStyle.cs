/*
 * Base typed style for the chart range-control clients, exposing five appearance dependency
 * properties of ChartRangeControlClientBase: the argument label template, the grid-line brush, two
 * visibility flags and a thumb label format. Each value comes as a pair. One member is typed and
 * goes through GetValue/SetValue, and the other is a _Source member that handles a MarkupExtension
 * through GetSource_/SetSource; both are keyed by the same dependency property field. The
 * chart-bound, items-bound, DateTime and numeric client styles derive from it and override
 * GetTargetType, so these members are shared by all of them.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class ChartRangeControlClientBaseStyle : ChartElementStyle {
        /// <summary>
        /// Target type for styles created directly from this class. Derived styles replace it with
        /// their own client type through override, while the dependency property fields below stay
        /// owned by ChartRangeControlClientBase.
        /// </summary>
        protected override Type GetTargetType() { return typeof(ChartRangeControlClientBase); }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ArgumentLabelTemplate")]
        public DataTemplate ArgumentLabelTemplate {
            // The second argument to GetValue names ChartRangeControlClientBase as the owner of
            // the property, and derived styles inherit this member unchanged.
            get { return GetValue<DataTemplate>(ChartRangeControlClientBase.ArgumentLabelTemplateProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ArgumentLabelTemplateProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ArgumentLabelTemplate")]
        public MarkupExtension ArgumentLabelTemplate_Source { 
            // Reads and writes the MarkupExtension form of ArgumentLabelTemplateProperty, so the
            // template can be given by a resource or binding extension instead of a DataTemplate
            // instance.
            get { return GetSource_(ChartRangeControlClientBase.ArgumentLabelTemplateProperty); } 
            set { SetSource(ChartRangeControlClientBase.ArgumentLabelTemplateProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "GridLinesBrush")]
        public SolidColorBrush GridLinesBrush {
            // Typed as SolidColorBrush, so this member accepts only solid colour brushes.
            get { return GetValue<SolidColorBrush>(ChartRangeControlClientBase.GridLinesBrushProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.GridLinesBrushProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "GridLinesBrush")]
        public MarkupExtension GridLinesBrush_Source { 
            get { return GetSource_(ChartRangeControlClientBase.GridLinesBrushProperty); } 
            set { SetSource(ChartRangeControlClientBase.GridLinesBrushProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowArgumentLabels")]
        public bool ShowArgumentLabels { 
            get { return GetValue<bool>(ChartRangeControlClientBase.ShowArgumentLabelsProperty, typeof(ChartRangeControlClientBase)); } 
            set { SetValue(ChartRangeControlClientBase.ShowArgumentLabelsProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowArgumentLabels")]
        public MarkupExtension ShowArgumentLabels_Source { 
            get { return GetSource_(ChartRangeControlClientBase.ShowArgumentLabelsProperty); } 
            set { SetSource(ChartRangeControlClientBase.ShowArgumentLabelsProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowGridLines")]
        public bool ShowGridLines { 
            // Controls only whether grid lines show; their colour is set separately through
            // GridLinesBrush above.
            get { return GetValue<bool>(ChartRangeControlClientBase.ShowGridLinesProperty, typeof(ChartRangeControlClientBase)); } 
            set { SetValue(ChartRangeControlClientBase.ShowGridLinesProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ShowGridLines")]
        public MarkupExtension ShowGridLines_Source { 
            get { return GetSource_(ChartRangeControlClientBase.ShowGridLinesProperty); } 
            set { SetSource(ChartRangeControlClientBase.ShowGridLinesProperty, value); } 
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ThumbLabelFormatString")]
        public string ThumbLabelFormatString {
            // The format string is passed to SetValue as given; nothing in this member checks its
            // contents.
            get { return GetValue<string>(ChartRangeControlClientBase.ThumbLabelFormatStringProperty, typeof(ChartRangeControlClientBase)); }
            set { SetValue(ChartRangeControlClientBase.ThumbLabelFormatStringProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(ChartRangeControlClientBase), "ThumbLabelFormatString")]
        public MarkupExtension ThumbLabelFormatString_Source {
            get { return GetSource_(ChartRangeControlClientBase.ThumbLabelFormatStringProperty); }
            set { SetSource(ChartRangeControlClientBase.ThumbLabelFormatStringProperty, value); }
        }
    }
}
