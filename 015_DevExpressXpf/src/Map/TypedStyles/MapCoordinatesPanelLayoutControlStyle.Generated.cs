/*
 * Typed style whose only member overrides GetTargetType to return
 * MapCoordinatesPanelLayoutControl, adding no properties beyond ControlStyle.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using System;
    using System.Windows.Controls.TypedStyles;
    using System.Windows.Markup;
    using DevExpress.Xpf.TypedStyles;

    public class MapCoordinatesPanelLayoutControlStyle : ControlStyle {
        protected override Type GetTargetType() {
            return typeof(MapCoordinatesPanelLayoutControl);
        }
    }
}
