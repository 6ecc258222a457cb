/*
 * Strongly typed XAML style and trigger wrappers for WrapPanel and the diagram's
 * ExtendedWrapPanel. Each value property forwards to GetValue and SetValue, keyed by the panel's
 * dependency property. In the style classes, each value property has a matching _Source property
 * that passes a MarkupExtension through GetSource_ and SetSource for the same key, so a setting
 * can be given either as a plain value or as a markup extension. The trigger extensions offer only
 * the plain form. The ExtendedWrapPanel classes derive from the WrapPanel ones and add
 * ActualItemWidth.
 */
using System;
using System.ComponentModel;
using System.Windows;
using System.Windows.Controls;
using System.Windows.Markup;
using System.Windows.Interactivity;
#pragma warning disable 612,618
#pragma warning disable 1591

using System.Windows.Controls.TypedStyles;
using DevExpress.Diagram.Core;

namespace System.Windows.Controls.TypedStyles {
    #region WrapPanelStyle
    /// <summary>
    /// Style for WrapPanel built on PanelStyle. Each value and _Source pair below shares one
    /// dependency property between its two forms.
    /// </summary>
    public class WrapPanelStyle : PanelStyle {
		protected override Type GetTargetType() { return typeof(WrapPanel); }

        [Description(@"Gets or sets a value that specifies the height of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public Double ItemHeight {
            // WPF's WrapPanel treats NaN here as sizing each item from its own desired size, so
            // NaN is a meaningful value rather than an error.
            get { return GetValue<Double>(WrapPanel.ItemHeightProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.ItemHeightProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the height of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public MarkupExtension ItemHeight_Source {
            // Uses the same ItemHeightProperty key as the Double form above, so both forms address
            // one panel property.
            get { return GetSource_(WrapPanel.ItemHeightProperty); }
            set { SetSource(WrapPanel.ItemHeightProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the width of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public Double ItemWidth {
            get { return GetValue<Double>(WrapPanel.ItemWidthProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.ItemWidthProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the width of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public MarkupExtension ItemWidth_Source {
            get { return GetSource_(WrapPanel.ItemWidthProperty); }
            set { SetSource(WrapPanel.ItemWidthProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the dimension in which child content is arranged. ")]
        public System.Windows.Controls.Orientation Orientation {
            // Horizontal fills a row left to right and wraps down; Vertical fills a column top to
            // bottom and wraps right.
            get { return GetValue<System.Windows.Controls.Orientation>(WrapPanel.OrientationProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.OrientationProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the dimension in which child content is arranged. ")]
        public MarkupExtension Orientation_Source {
            get { return GetSource_(WrapPanel.OrientationProperty); }
            set { SetSource(WrapPanel.OrientationProperty, value); }
        }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
    #region ExtendedWrapPanelStyle
    /// <summary>
    /// Derives from WrapPanelStyle, so it keeps ItemHeight, ItemWidth and Orientation with their
    /// _Source forms. It overrides GetTargetType to target ExtendedWrapPanel.
    /// </summary>
    public class ExtendedWrapPanelStyle : WrapPanelStyle {
        protected override Type GetTargetType() { return typeof(ExtendedWrapPanel); }
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ExtendedWrapPanel), "ActualItemWidth")]
        public Double ActualItemWidth {
            // The owner type passed is ExtendedWrapPanel, not WrapPanel, since this property is
            // reached through the extended panel.
            get { return GetValue<Double>(ExtendedWrapPanel.ActualItemWidthProperty, typeof(ExtendedWrapPanel)); }
            set { SetValue(ExtendedWrapPanel.ActualItemWidthProperty, value); }
        }
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ExtendedWrapPanel), "ActualItemWidth")]
        public MarkupExtension ActualItemWidth_Source {
            // Markup extension form of ActualItemWidth, keyed by the same dependency property.
            get { return GetSource_(ExtendedWrapPanel.ActualItemWidthProperty); }
            set { SetSource(ExtendedWrapPanel.ActualItemWidthProperty, value); }
        }
    }
    #endregion
}
namespace System.Windows.Controls.TypedStyles {
    #region WrapPanelTriggerExtension
    /// <summary>
    /// Trigger counterpart of WrapPanelStyle. It carries the three value properties but no _Source
    /// forms, so inside a trigger these settings take only plain values.
    /// </summary>
    public class WrapPanelTriggerExtension : PanelTriggerExtension {
        [Description(@"Gets or sets a value that specifies the height of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public Double ItemHeight {
            get { return GetValue<Double>(WrapPanel.ItemHeightProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.ItemHeightProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the width of all items that are contained within a ""System.Windows.Controls.WrapPanel"" . ")]
        public Double ItemWidth {
            get { return GetValue<Double>(WrapPanel.ItemWidthProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.ItemWidthProperty, value); }
        }

        [Description(@"Gets or sets a value that specifies the dimension in which child content is arranged. ")]
        public System.Windows.Controls.Orientation Orientation {
            get { return GetValue<System.Windows.Controls.Orientation>(WrapPanel.OrientationProperty, typeof(WrapPanel)); }
            set { SetValue(WrapPanel.OrientationProperty, value); }
        }
    }
    #endregion
}
namespace DevExpress.Xpf.Diagram.Native.TypedStyles {
    #region ExtendedWrapPanelTriggerExtension
    /// <summary>
    /// Adds ActualItemWidth to the inherited WrapPanel trigger properties. As in the base trigger
    /// extension, there is no markup extension form.
    /// </summary>
    public class ExtendedWrapPanelTriggerExtension : WrapPanelTriggerExtension {
        
        [DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ExtendedWrapPanel), "ActualItemWidth")]
        public Double ActualItemWidth {
            get { return GetValue<Double>(ExtendedWrapPanel.ActualItemWidthProperty, typeof(ExtendedWrapPanel)); }
            set { SetValue(ExtendedWrapPanel.ActualItemWidthProperty, value); }
        }
    }
    #endregion
}
