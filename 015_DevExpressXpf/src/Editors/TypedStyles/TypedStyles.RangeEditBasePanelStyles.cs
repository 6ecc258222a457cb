/*
 * Declares a property-less style targeting RangeEditBasePanel, built on the control style, and a
 * matching empty trigger extension.
 */
using DevExpress.Xpf.Editors.TypedStyles;
using System;

namespace DevExpress.Xpf.Editors.TypedStyles {
	public class RangeEditBasePanelStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		protected override Type GetTargetType() { return typeof(RangeEditBasePanel); }
	}
	public class RangeEditBasePanelTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
	}
}
