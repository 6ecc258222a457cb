/*
 * Connects typed styling to NestedDonut2DGroupPanel. The style only overrides GetTargetType, and
 * the trigger extension adds nothing, so all their members come from PanelStyle and
 * PanelTriggerExtension.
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
    public class NestedDonut2DGroupPanelStyle : PanelStyle {
		protected override System.Type GetTargetType() { return typeof(NestedDonut2DGroupPanel);}
    }

    public class NestedDonut2DGroupPanelTriggerExtension : PanelTriggerExtension {
    }
}
