/*
 * Typed style and trigger extension for MapItemPresenter. The style only points the inherited
 * control style at MapItemPresenter through GetTargetType, and neither type adds any properties.
 */
namespace DevExpress.Xpf.Map.TypedStyles {
    using DevExpress.Xpf.Core;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Markup;
    using System;
    using DevExpress.Xpf.TypedStyles;
    public class MapItemPresenterStyle : System.Windows.Controls.TypedStyles.ControlStyle {
        protected override System.Type GetTargetType() { return typeof(MapItemPresenter); }
    }
    public class MapItemPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
    }
}
