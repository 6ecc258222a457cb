/*
 * Typed style for Axis2DElementsPanel: it only overrides the target type reported to the
 * PanelStyle base and adds no properties of its own.
 */
using System;
using System.Windows.Controls.TypedStyles;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class Axis2DElementsPanelStyle : PanelStyle {
        protected override Type GetTargetType() {
            return typeof(Axis2DElementsPanel);
        }
    }
}
