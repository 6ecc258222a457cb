/*
 * Applies the horizontal hot-zone typed style to LeftIndentBottomHotZoneControl; the override
 * changes only the target type, and the trigger extension adds no members to its base.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles;

namespace DevExpress.Xpf.RichEdit.Controls.Internal.TypedStyles
{
    public class LeftIndentBottomHotZoneControlStyle : HorizontalHotZoneControlStyle
    {
        protected override Type GetTargetType()
        {
            return typeof(LeftIndentBottomHotZoneControl);
        }
    }
    public class LeftIndentBottomHotZoneControlTriggerExtension : HorizontalHotZoneControlTriggerExtension
    {
    }
}
