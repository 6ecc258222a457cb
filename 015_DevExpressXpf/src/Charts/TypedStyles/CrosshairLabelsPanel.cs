/*
 * Minimal style and trigger wrappers for CrosshairAxisLabelsPanel and CrosshairLabelsPanel. Each
 * style only overrides GetTargetType, and every other member comes from PanelStyle or
 * PanelTriggerExtension.
 */
using System;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Utils;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	#region
	public class CrosshairAxisLabelsPanelStyle : PanelStyle {
		override protected Type GetTargetType() { return typeof(CrosshairAxisLabelsPanel); }
	}
	public class CrosshairAxisLabelsPanelTriggerExtension : PanelTriggerExtension {
	}
	#endregion

	#region
	public class CrosshairLabelsPanelStyle : PanelStyle {
		override protected Type GetTargetType() { return typeof(CrosshairLabelsPanel); }
	}
	public class CrosshairLabelsPanelTriggerExtension : PanelTriggerExtension {
	}
	#endregion
}
