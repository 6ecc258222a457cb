/*
 * Typed style for RangeControlClientView, built on DXFrameworkContentElementStyle rather than a
 * control style. It exposes the single Brush dependency property both as a typed SolidColorBrush
 * and as a _Source markup extension, both keyed by BrushProperty.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.RangeControlClient.TypedStyles {
    public class RangeControlClientViewStyle : DXFrameworkContentElementStyle {
        protected override Type GetTargetType() { return typeof(RangeControlClientView); }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(RangeControlClientView), "Brush")]
        public SolidColorBrush Brush {
            get { return GetValue<SolidColorBrush>(RangeControlClientView.BrushProperty, typeof(RangeControlClientView)); }
            set { SetValue(RangeControlClientView.BrushProperty, value); }
        }
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(RangeControlClientView), "Brush")]
        public MarkupExtension Brush_Source {
            // Lets the view's brush come from a resource or binding extension instead of a fixed
            // SolidColorBrush instance.
            get { return GetSource_(RangeControlClientView.BrushProperty); }
            set { SetSource(RangeControlClientView.BrushProperty, value); }
        }
    }
}
