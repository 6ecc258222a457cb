/*
 * Typed style and trigger for FilterControlBarManager, reusing the BarManager versions with only
 * the style's target type changed.
 */
using System;
using DevExpress.Xpf.Bars.TypedStyles;

namespace DevExpress.Xpf.Editors.Filtering.TypedStyles {
    public class FilterControlBarManagerStyle : BarManagerStyle {
        protected override Type GetTargetType() {
            return typeof(FilterControlBarManager);
        }
    }
    public class FilterControlBarManagerTriggerExtension : BarManagerTriggerExtension {
    }
}
