/*
 * Declares a style for XAxis3D that keeps every ArgumentAxis3DStyle member and only overrides the
 * target type, plus a trigger extension that adds nothing to ArgumentAxis3DTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles
{
    public class XAxis3DStyle : DevExpress.Xpf.Charts.TypedStyles.ArgumentAxis3DStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(XAxis3D);
        }
    }

    public class XAxis3DTriggerExtension : DevExpress.Xpf.Charts.TypedStyles.ArgumentAxis3DTriggerExtension
    {
    }
}
