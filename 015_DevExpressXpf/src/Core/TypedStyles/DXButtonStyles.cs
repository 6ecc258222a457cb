/*
 * Makes DXButton the target type of a style built on ContentControlBaseStyle; the trigger class
 * adds nothing to its base.
 */
using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Automation.Peers;
using DevExpress.Xpf.Core.Native;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	public class DXButtonStyle : ContentControlBaseStyle {
        protected override Type GetTargetType() { return typeof(DXButton); }
	}
	public class DXButtonTriggerExtension : ContentControlBaseTriggerExtension {
	}
}
