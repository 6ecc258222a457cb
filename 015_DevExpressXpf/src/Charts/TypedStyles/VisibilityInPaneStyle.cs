/*
 * Typed style for VisibilityInPane that lets a style supply values for its Pane and Visible
 * properties on top of the ChartNonVisualElementStyle setters. Each of the two dependency
 * properties gets a typed accessor and a _Source accessor that takes a markup extension. Both
 * members of a pair use the same property key, PaneProperty or VisibleProperty, through the base
 * GetValue/SetValue and GetSource_/SetSource helpers.
 */
using System;
using System.Windows;
using DevExpress.Xpf.TypedStyles;
using System.ComponentModel;

namespace DevExpress.Xpf.Charts.TypedStyles {
    public class VisibilityInPaneStyle : ChartNonVisualElementStyle {
        protected override Type GetTargetType() {
            return typeof(VisibilityInPane);
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Pane")]
        public object Pane {
            get { return GetValue<object>(VisibilityInPane.PaneProperty, typeof(VisibilityInPane)); }
            set { SetValue(VisibilityInPane.PaneProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Pane")]
        public System.Windows.Markup.MarkupExtension Pane_Source {
            get { return GetSource_(VisibilityInPane.PaneProperty); }
            set { SetSource(VisibilityInPane.PaneProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Visible")]
        public bool Visible {
            get { return GetValue<bool>(VisibilityInPane.VisibleProperty, typeof(VisibilityInPane)); }
            set { SetValue(VisibilityInPane.VisibleProperty, value); }
        }
        [Category("Behavior")]
        [DXTypedStyleDescription(typeof(VisibilityInPane), "Visible")]
        public System.Windows.Markup.MarkupExtension Visible_Source {
            get { return GetSource_(VisibilityInPane.VisibleProperty); }
            set { SetSource(VisibilityInPane.VisibleProperty, value); }
        }
    }
}
