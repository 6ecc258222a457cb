/*
 * Typed style for NavPanePopupWindowContent on ContentControlStyle, differing only in its target
 * type, with a trigger extension that adds nothing to ContentControlTriggerExtension.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using System.Windows.Automation.Peers;
using System.Windows.Automation;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPanePopupWindowContent
	public class NavPanePopupWindowContentStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(NavPanePopupWindowContent);
		}
	}
	public class NavPanePopupWindowContentTriggerExtension : ContentControlTriggerExtension {
	}
	#endregion
}
