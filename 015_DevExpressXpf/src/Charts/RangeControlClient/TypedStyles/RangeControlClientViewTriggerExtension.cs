/*
 * Trigger-extension counterpart of RangeControlClientViewStyle, with one typed Brush member that
 * reads and writes RangeControlClientView.BrushProperty through the inherited GetValue and
 * SetValue.
 */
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
    public class RangeControlClientViewTriggerExtension : DXFrameworkContentElementTriggerExtension {
        [Category("Appearance")]
        [DXTypedStyleDescription(typeof(RangeControlClientView), "Brush")]
        public SolidColorBrush Brush {
            // Only solid colour brushes fit this member, as with the style's Brush.
            get { return GetValue<SolidColorBrush>(RangeControlClientView.BrushProperty, typeof(RangeControlClientView)); }
            set { SetValue(RangeControlClientView.BrushProperty, value); }
        }
    }
}
