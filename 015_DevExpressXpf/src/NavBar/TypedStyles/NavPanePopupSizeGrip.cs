/*
 * Typed style for NavPanePopupSizeGrip derived from ThumbStyle, whose only change is reporting
 * NavPanePopupSizeGrip as the target type; the trigger extension inherits ThumbTriggerExtension
 * unchanged.
 */
using System;
using System.Windows;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Core.Native;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPanePopupSizeGrip
	public class NavPanePopupSizeGripStyle : ThumbStyle {
		protected override Type GetTargetType() {
			return typeof(NavPanePopupSizeGrip);
		}
	}
	public class NavPanePopupSizeGripTriggerExtension : ThumbTriggerExtension {
	}
	#endregion
}
