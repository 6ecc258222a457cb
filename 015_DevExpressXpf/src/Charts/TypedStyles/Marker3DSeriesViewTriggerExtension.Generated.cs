/*
 * Trigger counterpart of Marker3DSeriesViewStyle, giving the same two Marker3DSeriesView
 * properties through GetValue and SetValue without _Source members. It derives from
 * Series3DViewBaseTriggerExtension, whose colorizer and legend members it inherits.
 */
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Marker3DSeriesViewTriggerExtension : Series3DViewBaseTriggerExtension
    {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "MarkerModel")]
        public Marker3DPointModel MarkerModel
        {
            get { return this.GetValue<Marker3DPointModel>(Marker3DSeriesView.MarkerModelProperty, typeof(Marker3DSeriesView)); }
            set { SetValue(Marker3DSeriesView.MarkerModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "LabelPosition")]
        public Marker3DLabelPosition LabelPosition
        {
            // Uses the same key and owner type as the style class, so style and trigger address
            // one setting.
            get { return this.GetValue<Marker3DLabelPosition>(Marker3DSeriesView.LabelPositionProperty, typeof(Marker3DSeriesView)); }
            set { SetValue(Marker3DSeriesView.LabelPositionProperty, value); }
        }
    }
}
