/*
 * Style for PlacementAdorner built on BaseSurfacedAdornerStyle. It overrides only the reported
 * target type and adds no members of its own.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using System.Windows;
    using System.Windows.Automation.Peers;
    using System.Windows.Automation.Peers.TypedStyles;
    using System.Windows.Controls;
    using System.Windows.TypedStyles;
    using DevExpress.Xpf.Core;

    public class PlacementAdornerStyle : BaseSurfacedAdornerStyle {
        protected override System.Type GetTargetType() {
            return typeof(PlacementAdorner);
        }
    }
}
