/*
 * Typed-style support for XPFDockPanel: the style class reuses DockPanelStyle but reports
 * XPFDockPanel as its target type, and the trigger extension adds nothing to
 * DockPanelTriggerExtension.
 */
using System;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows;
using DevExpress.Xpf.Core;
using DevExpress.Xpf.Core.Native;
using System.Windows.Markup;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.NavBar.Platform.TypedStyles {
	#region XPFDockPanel
	public class XPFDockPanelStyle : DockPanelStyle {
		protected override System.Type GetTargetType() {
			return typeof(XPFDockPanel);
		}
	}
	public class XPFDockPanelTriggerExtension : DockPanelTriggerExtension {
	}
	#endregion
}
