/*
 * Exposes three presentation properties of Bar3DSeriesView, namely the bar model, the bar size and
 * the equal-size flag, as typed members of a style class. Each is paired with a MarkupExtension
 * _Source member keyed on the same dependency-property field. The colorizer and legend members
 * come from Series3DViewBaseStyle, and GetTargetType narrows the target to Bar3DSeriesView.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Bar3DSeriesViewStyle : DevExpress.Xpf.Charts.TypedStyles.Series3DViewBaseStyle
    {
        /// <summary>
        /// Replaces the Series3DViewBase answer of Series3DViewBaseStyle with the concrete bar view
        /// type.
        /// </summary>
        protected override Type GetTargetType()
        {
            return typeof(Bar3DSeriesView);
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarModel")]
        public Bar3DPointModel BarModel
        {
            // Bar3DPointModel is the type argument, so the getter hands back the stored value as
            // that type.
            get { return this.GetValue<Bar3DPointModel>(Bar3DSeriesView.BarModelProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.BarModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarModel")]
        public System.Windows.Markup.MarkupExtension BarModel_Source
        {
            get { return GetSource_(Bar3DSeriesView.BarModelProperty); }
            set { SetSource(Bar3DSeriesView.BarModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarSize")]
        public Bar3DSize BarSize
        {
            // Bar3DSize is read with the Bar3DSeriesView owner type, like the other two members of
            // this class.
            get { return this.GetValue<Bar3DSize>(Bar3DSeriesView.BarSizeProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.BarSizeProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarSize")]
        public System.Windows.Markup.MarkupExtension BarSize_Source
        {
            get { return GetSource_(Bar3DSeriesView.BarSizeProperty); }
            set { SetSource(Bar3DSeriesView.BarSizeProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "EqualBarSize")]
        public Boolean EqualBarSize
        {
            // EqualBarSize is typed as Boolean, a value type that cannot hold a MarkupExtension. A
            // binding or other markup for this setting therefore goes through EqualBarSize_Source
            // instead.
            get { return this.GetValue<Boolean>(Bar3DSeriesView.EqualBarSizeProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.EqualBarSizeProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "EqualBarSize")]
        public System.Windows.Markup.MarkupExtension EqualBarSize_Source
        {
            get { return GetSource_(Bar3DSeriesView.EqualBarSizeProperty); }
            set { SetSource(Bar3DSeriesView.EqualBarSizeProperty, value); }
        }
    }
}
