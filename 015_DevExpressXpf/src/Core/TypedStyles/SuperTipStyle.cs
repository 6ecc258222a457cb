/*
 * Two style and trigger pairs. SuperTipHeaderItem builds on SuperTipItemStyle and SuperTipPanel
 * builds on PanelStyle. Each style only overrides GetTargetType, and the trigger extensions add
 * nothing.
 */
using System;
using System.Windows.Controls;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core;
using System.Windows;
using System.Windows.Markup;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.Core.Native;
using DevExpress.Utils;
using DevExpress.Xpf.Core.TypedStyles;

namespace DevExpress.Xpf.Core.TypedStyles {
	public class SuperTipHeaderItemStyle : SuperTipItemStyle {
		protected override Type GetTargetType() {
			return typeof(SuperTipHeaderItem);
		}
	}
	public class SuperTipHeaderItemTriggerExtension : SuperTipItemTriggerExtension {
	}
	public class SuperTipPanelStyle : PanelStyle {
		protected override Type GetTargetType() {
			return typeof(SuperTipPanel);
		}
	}
	public class SuperTipPanelTriggerExtension : PanelTriggerExtension {
	}
}
