/*
 * Holds the members shared by 3D series view styles: the Colorizer and LegendMarkerTemplate
 * dependency properties of Series3DViewBase. Each is exposed as a typed member plus a
 * MarkupExtension _Source member keyed on the same field. Bar3DSeriesViewStyle and
 * Marker3DSeriesViewStyle derive from it and add their own view properties.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Series3DViewBaseStyle : DevExpress.Xpf.Charts.TypedStyles.Chart3DNonVisualElementStyle
    {
        /// <summary>
        /// Base answer for the view chain. Each derived view style in these files overrides it with
        /// its concrete view type.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(Series3DViewBase);
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "Colorizer")]
        public Colorizer3DBase Colorizer
        {
            // Typed as Colorizer3DBase, so any derived colorizer can be assigned as a plain value.
            get { return this.GetValue<Colorizer3DBase>(Series3DViewBase.ColorizerProperty, typeof(Series3DViewBase)); }
            set { SetValue(Series3DViewBase.ColorizerProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "Colorizer")]
        public System.Windows.Markup.MarkupExtension Colorizer_Source
        {
            get { return GetSource_(Series3DViewBase.ColorizerProperty); }
            set { SetSource(Series3DViewBase.ColorizerProperty, value); }
        }

        [Category("Legend")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "LegendMarkerTemplate")]
        public DataTemplate LegendMarkerTemplate
        {
            // A DataTemplate member in the Legend category. LegendMarkerTemplate_Source takes a
            // markup extension for the same key.
            get { return this.GetValue<DataTemplate>(Series3DViewBase.LegendMarkerTemplateProperty, typeof(Series3DViewBase)); }
            set { SetValue(Series3DViewBase.LegendMarkerTemplateProperty, value); }
        }

        [Category("Legend")]
        [DXTypedStyleDescription(typeof(Series3DViewBase), "LegendMarkerTemplate")]
        public System.Windows.Markup.MarkupExtension LegendMarkerTemplate_Source
        {
            get { return GetSource_(Series3DViewBase.LegendMarkerTemplateProperty); }
            set { SetSource(Series3DViewBase.LegendMarkerTemplateProperty, value); }
        }
    }
}
