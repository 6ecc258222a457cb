/*
 * Typed style for NavPaneFlyoutControl on FlyoutControlStyle, overriding only the target type,
 * plus a memberless trigger extension.
 */
using System;
using DevExpress.Xpf.Editors.Flyout.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region NavPaneFlyoutControl
	public class NavPaneFlyoutControlStyle : FlyoutControlStyle {
		protected override Type GetTargetType() {
			return typeof(NavPaneFlyoutControl);
		}
	}
	public class NavPaneFlyoutControlTriggerExtension : FlyoutControlTriggerExtension {
	}
	#endregion
}
