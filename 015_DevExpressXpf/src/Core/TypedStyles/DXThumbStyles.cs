/*
 * The DXThumb style inherits every Thumb typed style member and only overrides GetTargetType to
 * return DXThumb; the trigger class declares nothing of its own.
 */
using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Automation.Peers;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
    public class DXThumbStyle : System.Windows.Controls.Primitives.TypedStyles.ThumbStyle {
        protected override Type GetTargetType() { return typeof(DXThumb); }
	}
    public class DXThumbTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.ThumbTriggerExtension {
	}
}
