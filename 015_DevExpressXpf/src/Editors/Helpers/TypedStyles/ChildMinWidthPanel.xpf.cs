/*
 * Typed style and trigger for ChildMinWidthPanel, built on the Decorator versions and adding the
 * panel's ChildMinWidth double. The style takes ChildMinWidth as a number or, through
 * ChildMinWidth_Source, as a MarkupExtension. The trigger takes the number only.
 */
using DevExpress.Xpf.TypedStyles;
using System;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;
using System.Windows.Markup;

namespace DevExpress.Xpf.Editors.Helpers.TypedStyles {
    /// <summary>
    /// Derives from DecoratorStyle, so Decorator's typed properties are inherited, and
    /// GetTargetType below narrows the reported type to ChildMinWidthPanel.
    /// </summary>
    public class ChildMinWidthPanelStyle : DecoratorStyle
    {
        protected override Type GetTargetType() {
            return typeof(ChildMinWidthPanel);
        }

        [DXTypedStyleDescription(typeof(ChildMinWidthPanel), "ChildMinWidth")]
        public double ChildMinWidth
        {
            get { return GetValue<double>(ChildMinWidthPanel.ChildMinWidthProperty, typeof(ChildMinWidthPanel)); }
            set { SetValue(ChildMinWidthPanel.ChildMinWidthProperty, value); }
        }
        [DXTypedStyleDescription(typeof(ChildMinWidthPanel), "ChildMinWidth")]
        public MarkupExtension ChildMinWidth_Source
        {
            get { return GetSource_(ChildMinWidthPanel.ChildMinWidthProperty); }
            set { SetSource(ChildMinWidthPanel.ChildMinWidthProperty, value); }
        }
    }

    /// <summary>
    /// Its ChildMinWidth uses the same identifier and owner type as the style's, so style and
    /// trigger address one property.
    /// </summary>
    public class ChildMinWidthPanelTriggerExtension : DecoratorTriggerExtension {

        [DXTypedStyleDescription(typeof(ChildMinWidthPanel), "ChildMinWidth")]
        public double ChildMinWidth
        {
            get { return GetValue<double>(ChildMinWidthPanel.ChildMinWidthProperty, typeof(ChildMinWidthPanel)); }
            set { SetValue(ChildMinWidthPanel.ChildMinWidthProperty, value); }
        }
    }
}
