/*
 * Gives CalendarClientPanel its own typed style and trigger types: the style only narrows the
 * target type to CalendarClientPanel, and both take every other member from the panel base
 * classes.
 */
namespace DevExpress.Xpf.Editors.RangeControl.Internal.TypedStyles {
    using System;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Controls.TypedStyles;
    using System.Runtime.CompilerServices;
    using System.Windows;
    using DevExpress.Xpf.Editors.RangeControl.Internal;

    public class CalendarClientPanelStyle : PanelStyle {
        protected override Type GetTargetType() {
            return typeof(CalendarClientPanel);
        }
    }

    public class CalendarClientPanelTriggerExtension : PanelTriggerExtension {
    }
}
