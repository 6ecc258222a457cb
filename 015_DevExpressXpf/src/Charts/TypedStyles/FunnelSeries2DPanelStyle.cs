/*
 * Connects typed styling to FunnelSeries2DPanel. The style only overrides GetTargetType, and the
 * trigger extension adds nothing to PanelTriggerExtension, so both rely entirely on the members of
 * their base classes.
 */
using System;
using System.Windows;
using DevExpress.Xpf.Charts.Native;
using DevExpress.Xpf.TypedStyles;
using DevExpress.Xpf.Core.Native;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
using System.Windows.Controls;
using System.Windows.Media.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class FunnelSeries2DPanelStyle : PanelStyle {
		protected override System.Type GetTargetType() { return typeof(FunnelSeries2DPanel);}
    }

    public class FunnelSeries2DPanelTriggerExtension : PanelTriggerExtension {
    }
}
