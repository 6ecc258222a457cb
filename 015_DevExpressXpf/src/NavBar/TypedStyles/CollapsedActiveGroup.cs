/*
 * Typed style and trigger extension for CollapsedActiveGroup, built on the ToggleButton
 * typed-style classes; the style changes only GetTargetType, and the trigger extension declares no
 * members.
 */
using System;
using System.Windows;
using System.Windows.Automation;
using System.Windows.Automation.Peers;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Markup;
using DevExpress.Xpf.Controls;

namespace DevExpress.Xpf.NavBar.TypedStyles {
	#region CollapsedActiveGroup
	public class CollapsedActiveGroupStyle : ToggleButtonStyle {
		protected override Type GetTargetType() {
			return typeof(CollapsedActiveGroup);
		}
	}
	public class CollapsedActiveGroupTriggerExtension : ToggleButtonTriggerExtension {
	}
	#endregion
}
