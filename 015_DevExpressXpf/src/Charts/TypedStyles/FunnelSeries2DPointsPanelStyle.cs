/*
 * Connects typed styling to FunnelSeries2DPointsPanel. The style only overrides GetTargetType, and
 * the trigger extension is empty, so every member comes from SimplePanelStyle and
 * SimplePanelTriggerExtension.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class FunnelSeries2DPointsPanelStyle : SimplePanelStyle {
		protected override System.Type GetTargetType() { return typeof(FunnelSeries2DPointsPanel);}
    }

    public class FunnelSeries2DPointsPanelTriggerExtension : SimplePanelTriggerExtension {
    }
}
