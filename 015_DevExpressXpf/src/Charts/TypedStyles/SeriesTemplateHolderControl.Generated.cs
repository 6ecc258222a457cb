/*
 * Declares a style for SeriesTemplateHolderControl that inherits everything from
 * ChartContentControlStyle except its target type, plus an empty trigger extension built on
 * ChartContentControlTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class SeriesTemplateHolderControlStyle : DevExpress.Xpf.Charts.TypedStyles.ChartContentControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(SeriesTemplateHolderControl);
        }
    }

    public class SeriesTemplateHolderControlTriggerExtension : ChartContentControlTriggerExtension
    {
    }
}
