/*
 * Declares a style for XYSeries3D that adds nothing to XYSeriesStyle but its target type, and an
 * empty trigger extension on XYSeriesTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class XYSeries3DStyle : XYSeriesStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(XYSeries3D);
        }
    }

    public class XYSeries3DTriggerExtension : XYSeriesTriggerExtension
    {
    }
}
