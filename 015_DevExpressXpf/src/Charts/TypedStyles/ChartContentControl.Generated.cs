/*
 * Declares a style whose target type is ChartContentControl, built on ContentControlStyle, and an
 * empty trigger extension that inherits everything from ContentControlTriggerExtension.
 * SeriesTemplateHolderControlStyle builds on this style.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class ChartContentControlStyle : ContentControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(ChartContentControl);
        }
    }

    public class ChartContentControlTriggerExtension : ContentControlTriggerExtension
    {
    }
}
