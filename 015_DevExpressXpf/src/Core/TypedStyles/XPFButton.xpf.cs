/*
 * Typed style and trigger for XPFButton; the style reuses all of ButtonStyle and changes only the
 * target type it reports.
 */
using System;
using DevExpress.Xpf.Internal;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Core.TypedStyles
{
    public class XPFButtonStyle : ButtonStyle
    {
        protected override Type GetTargetType() {
            return typeof(XPFButton);
        }
    }

    public class XPFButtonTriggerExtension : ButtonTriggerExtension
    {
    }

}
