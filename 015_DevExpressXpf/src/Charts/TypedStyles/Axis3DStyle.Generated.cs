/*
 * Pairs a style and a trigger extension for Axis3D. The style only narrows its target type, and
 * the trigger class adds nothing to AxisTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class Axis3DStyle : DevExpress.Xpf.Charts.TypedStyles.AxisStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(Axis3D);
        }
    }

    public class Axis3DTriggerExtension : AxisTriggerExtension
    {
    }
}
