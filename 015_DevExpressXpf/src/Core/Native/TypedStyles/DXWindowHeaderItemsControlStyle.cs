/*
 * Typed style and trigger classes for DXWindowHeaderItemsControl. They inherit the ItemsControl
 * typed style and trigger members and change only the target type.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using DevExpress.Xpf.Bars;

namespace DevExpress.Xpf.Core.Native.TypedStyles {
    public class DXWindowHeaderItemsControlStyle : System.Windows.Controls.TypedStyles.ItemsControlStyle {
        protected override Type GetTargetType() { return typeof(DXWindowHeaderItemsControl); }
	}
    public class DXWindowHeaderItemsControlTriggerExtension : System.Windows.Controls.TypedStyles.ItemsControlTriggerExtension {
	}
}
