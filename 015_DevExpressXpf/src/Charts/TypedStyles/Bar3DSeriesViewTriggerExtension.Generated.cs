/*
 * Trigger counterpart of Bar3DSeriesViewStyle: the same three Bar3DSeriesView properties, read and
 * written through GetValue and SetValue on the same dependency-property keys. It has no _Source
 * members, so markup extensions cannot be set through this class.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Bar3DSeriesViewTriggerExtension : Series3DViewBaseTriggerExtension
    {
        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarModel")]
        public Bar3DPointModel BarModel
        {
            // The key and owner type match the style class, so a style and a trigger address the
            // same bar model setting.
            get { return this.GetValue<Bar3DPointModel>(Bar3DSeriesView.BarModelProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.BarModelProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "BarSize")]
        public Bar3DSize BarSize
        {
            get { return this.GetValue<Bar3DSize>(Bar3DSeriesView.BarSizeProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.BarSizeProperty, value); }
        }

        [Category("Presentation")]
        [DXTypedStyleDescription(typeof(Bar3DSeriesView), "EqualBarSize")]
        public Boolean EqualBarSize
        {
            // Reads with Boolean as the type argument and Bar3DSeriesView as the owner type,
            // matching the style class member.
            get { return this.GetValue<Boolean>(Bar3DSeriesView.EqualBarSizeProperty, typeof(Bar3DSeriesView)); }
            set { SetValue(Bar3DSeriesView.EqualBarSizeProperty, value); }
        }
    }
}
