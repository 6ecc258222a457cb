/*
 * Typed style and trigger for XPFItemsControl; the style inherits ItemsControlStyle whole and
 * overrides only the target type it reports.
 */
using System;
using DevExpress.Xpf.Internal;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows;
using System.Windows.Markup;

namespace DevExpress.Xpf.Core.TypedStyles
{
    public class XPFItemsControlStyle : ItemsControlStyle
    {
        protected override Type GetTargetType() {
            return typeof(XPFItemsControl);
        }
    }

    public class XPFItemsControlTriggerExtension : ItemsControlTriggerExtension
    {
    }

}
