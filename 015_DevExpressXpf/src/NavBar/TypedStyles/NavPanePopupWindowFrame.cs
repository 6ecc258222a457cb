/*
 * Typed style for NavPanePopupWindowFrame that derives from ContentControlStyle and changes only
 * the target type, like the window-content style; its trigger extension is empty.
 */
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPanePopupWindowFrame
	public class NavPanePopupWindowFrameStyle : ContentControlStyle {
		protected override Type GetTargetType() {
			return typeof(NavPanePopupWindowFrame);
		}
	}
	public class NavPanePopupWindowFrameTriggerExtension : ContentControlTriggerExtension {
	}
	#endregion
}
