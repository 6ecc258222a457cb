/*
 * Trigger counterpart of Series3DViewBaseStyle: exposes Series3DViewBase.Colorizer and
 * LegendMarkerTemplate through GetValue and SetValue, with no _Source members.
 * Bar3DSeriesViewTriggerExtension and Marker3DSeriesViewTriggerExtension derive from it.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Series3DViewBaseTriggerExtension : Chart3DNonVisualElementTriggerExtension
    {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "Colorizer")]
        public Colorizer3DBase Colorizer
        {
            // Uses the same key and owner type as the style class member, so style and trigger
            // share one setting.
            get { return this.GetValue<Colorizer3DBase>(Series3DViewBase.ColorizerProperty, typeof(Series3DViewBase)); }
            set { SetValue(Series3DViewBase.ColorizerProperty, value); }
        }

        [Category("Legend")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "LegendMarkerTemplate")]
        public DataTemplate LegendMarkerTemplate
        {
            get { return this.GetValue<DataTemplate>(Series3DViewBase.LegendMarkerTemplateProperty, typeof(Series3DViewBase)); }
            set { SetValue(Series3DViewBase.LegendMarkerTemplateProperty, value); }
        }
    }
}
