/*
 * Typed style for NavPaneExpandButton over ExpandButtonBaseStyle, changing only the target type;
 * its trigger extension adds no members.
 */
using System;
using System.Windows;
using System.Windows.Controls;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPaneExpandButton
	public class NavPaneExpandButtonStyle : ExpandButtonBaseStyle {
		protected override Type GetTargetType() {
			return typeof(NavPaneExpandButton);
		}
	}
	public class NavPaneExpandButtonTriggerExtension : ExpandButtonBaseTriggerExtension {
	}
	#endregion
}
