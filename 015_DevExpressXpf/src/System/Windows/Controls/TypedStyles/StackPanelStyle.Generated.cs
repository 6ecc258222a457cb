/*
 * Typed style and trigger extension for StackPanel. The style reports StackPanel from
 * GetTargetType and adds Orientation with a _Source twin, and the trigger extension adds
 * Orientation alone. Both build on the Panel versions. The PositionStackPanel classes derive from
 * them, so they inherit this Orientation.
 */
namespace System.Windows.Controls.TypedStyles {
    using System;
    using DevExpress.Utils;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Markup;
    /// <summary>
    /// Any subclass that overrides GetTargetType, such as PositionStackPanelStyle, still reaches
    /// Orientation through StackPanel.OrientationProperty.
    /// </summary>
    public class StackPanelStyle : PanelStyle {
        protected override Type GetTargetType() {
            return typeof(StackPanel);
        }
#region Properties
#region Orientation
        [System.ComponentModel.Description("Gets or sets a value that indicates the dimension by which child elements are stacked.  ")]
        public Orientation Orientation {
            get {
                return this.GetValue<Orientation>(StackPanel.OrientationProperty, typeof(StackPanel));
            }
            set {
                SetValue(StackPanel.OrientationProperty, value);
            }
        }
        [System.ComponentModel.Description("Gets or sets a value that indicates the dimension by which child elements are stacked.  ")]
        public System.Windows.Markup.MarkupExtension Orientation_Source {
            get {
                return GetSource_(StackPanel.OrientationProperty);
            }
            set {
                SetSource(StackPanel.OrientationProperty, value);
            }
        }
#endregion
#endregion
    }
}
namespace System.Windows.Controls.TypedStyles {
    using System;
    using DevExpress.Utils;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Markup;
    /// <summary>
    /// Trigger counterpart with a single plain Orientation value. It is the base of
    /// PositionStackPanelTriggerExtension.
    /// </summary>
    public class StackPanelTriggerExtension : PanelTriggerExtension {
#region Properties
#region Orientation
        [System.ComponentModel.Description("Gets or sets a value that indicates the dimension by which child elements are stacked.  ")]
        public Orientation Orientation {
            get {
                return this.GetValue<Orientation>(StackPanel.OrientationProperty, typeof(StackPanel));
            }
            set {
                SetValue(StackPanel.OrientationProperty, value);
            }
        }
#endregion
#endregion
    }
}
