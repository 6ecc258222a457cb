/*
 * Trigger extension mirroring VisibilityInPaneStyle. Pane and Visible are read and written through
 * the base GetValue and SetValue, keyed by VisibilityInPane's dependency properties, and the
 * getters pass VisibilityInPane as the owner type. There are no _Source variants here.
 */
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class VisibilityInPaneTriggerExtension : ChartNonVisualElementTriggerExtension {
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Pane")]
        public object Pane {
            get { return GetValue<object>(VisibilityInPane.PaneProperty, typeof(VisibilityInPane)); }
            set { SetValue(VisibilityInPane.PaneProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(VisibilityInPane.VisibleProperty, typeof(VisibilityInPane)); }
            set { SetValue(VisibilityInPane.VisibleProperty, value); }
        }
    }
}
