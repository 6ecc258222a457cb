/*
 * Reuses the view-page typed style for SimpleViewPage: only the target type changes, so the hidden
 * Comments setters of RichEditViewPageStyle carry over.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class SimpleViewPageStyle : RichEditViewPageStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(SimpleViewPage);
        }
    }
    public class SimpleViewPageTriggerExtension : RichEditViewPageTriggerExtension
    {
    }
}
