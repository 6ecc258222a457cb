/*
 * Exposes two presentation properties of Marker3DSeriesView, the marker model and the label
 * position, as typed members of a style class. Each is paired with a MarkupExtension _Source
 * member keyed on the same dependency-property field. Colorizer and legend members come from
 * Series3DViewBaseStyle, and GetTargetType narrows the target to Marker3DSeriesView.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Marker3DSeriesViewStyle : DevExpress.Xpf.Charts.TypedStyles.Series3DViewBaseStyle
    {
        /// <summary>
        /// Sibling of the Bar3DSeriesViewStyle override; both replace the Series3DViewBase answer
        /// of their shared base.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(Marker3DSeriesView);
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "MarkerModel")]
        public Marker3DPointModel MarkerModel
        {
            get { return this.GetValue<Marker3DPointModel>(Marker3DSeriesView.MarkerModelProperty, typeof(Marker3DSeriesView)); }
            set { SetValue(Marker3DSeriesView.MarkerModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "MarkerModel")]
        public System.Windows.Markup.MarkupExtension MarkerModel_Source
        {
            get { return GetSource_(Marker3DSeriesView.MarkerModelProperty); }
            set { SetSource(Marker3DSeriesView.MarkerModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "LabelPosition")]
        public Marker3DLabelPosition LabelPosition
        {
            // Marker3DLabelPosition is the type argument here, so the value is read back as that
            // type. A markup extension for this setting belongs in LabelPosition_Source.
            get { return this.GetValue<Marker3DLabelPosition>(Marker3DSeriesView.LabelPositionProperty, typeof(Marker3DSeriesView)); }
            set { SetValue(Marker3DSeriesView.LabelPositionProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Marker3DSeriesView), "LabelPosition")]
        public System.Windows.Markup.MarkupExtension LabelPosition_Source
        {
            get { return GetSource_(Marker3DSeriesView.LabelPositionProperty); }
            set { SetSource(Marker3DSeriesView.LabelPositionProperty, value); }
        }
    }
}
