/*
 * Typed style and trigger extension for ProgressBar, declared in the
 * System.Windows.Controls.TypedStyles namespace. The style reports ProgressBar from GetTargetType
 * and exposes IsIndeterminate and Orientation. Each of these forwards to the inherited
 * GetValue/SetValue with ProgressBar's dependency properties and has a _Source twin for a
 * MarkupExtension. The trigger extension repeats the two plain values. A third namespace block
 * declares ColumnWaitIndicatorTriggerExtension on top of it, pairing with
 * ColumnWaitIndicatorStyle.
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
    /// Built on RangeBaseStyle, so range members come from there. Subclasses such as
    /// ColumnWaitIndicatorStyle override GetTargetType again.
    /// </summary>
    public class ProgressBarStyle : System.Windows.Controls.Primitives.TypedStyles.RangeBaseStyle {
        protected override Type GetTargetType() {
            return typeof(ProgressBar);
        }
#region Properties
#region IsIndeterminate
        [System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.ProgressBar\"  shows actual values or generic, continuous progress feedback.   ")]
        public bool IsIndeterminate {
            get {
                // The owner type is passed together with the property key. The value is read as
                // bool.
                return this.GetValue<bool>(ProgressBar.IsIndeterminateProperty, typeof(ProgressBar));
            }
            set {
                SetValue(ProgressBar.IsIndeterminateProperty, value);
            }
        }
        [System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.ProgressBar\"  shows actual values or generic, continuous progress feedback.   ")]
        public System.Windows.Markup.MarkupExtension IsIndeterminate_Source {
            get {
                // Names the same key as IsIndeterminate but carries a MarkupExtension rather than
                // a bool.
                return GetSource_(ProgressBar.IsIndeterminateProperty);
            }
            set {
                SetSource(ProgressBar.IsIndeterminateProperty, value);
            }
        }
#endregion
#region Orientation
        [System.ComponentModel.Description("Gets or sets the orientation of a \"System.Windows.Controls.ProgressBar\" : horizontal or vertical.   ")]
        public Orientation Orientation {
            get {
                return this.GetValue<Orientation>(ProgressBar.OrientationProperty, typeof(ProgressBar));
            }
            set {
                SetValue(ProgressBar.OrientationProperty, value);
            }
        }
        [System.ComponentModel.Description("Gets or sets the orientation of a \"System.Windows.Controls.ProgressBar\" : horizontal or vertical.   ")]
        public System.Windows.Markup.MarkupExtension Orientation_Source {
            get {
                return GetSource_(ProgressBar.OrientationProperty);
            }
            set {
                SetSource(ProgressBar.OrientationProperty, value);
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
    /// Derives from RangeBaseTriggerExtension and carries no _Source members.
    /// </summary>
    public class ProgressBarTriggerExtension : System.Windows.Controls.Primitives.TypedStyles.RangeBaseTriggerExtension {
#region Properties
#region IsIndeterminate
        [System.ComponentModel.Description("Gets or sets whether the \"System.Windows.Controls.ProgressBar\"  shows actual values or generic, continuous progress feedback.   ")]
        public bool IsIndeterminate {
            get {
                return this.GetValue<bool>(ProgressBar.IsIndeterminateProperty, typeof(ProgressBar));
            }
            set {
                SetValue(ProgressBar.IsIndeterminateProperty, value);
            }
        }
#endregion
#region Orientation
        [System.ComponentModel.Description("Gets or sets the orientation of a \"System.Windows.Controls.ProgressBar\" : horizontal or vertical.   ")]
        public Orientation Orientation {
            get {
                return this.GetValue<Orientation>(ProgressBar.OrientationProperty, typeof(ProgressBar));
            }
            set {
                SetValue(ProgressBar.OrientationProperty, value);
            }
        }
#endregion
#endregion
    }
}
namespace DevExpress.Xpf.Core.TypedStyles {
    using System;
    using DevExpress.Utils;
    using System.Windows;
    using System.Windows.Controls;
    using System.Windows.Controls.Primitives;
    using DevExpress.Xpf.TypedStyles;
    using System.Windows.Markup;
    using System.Windows.Controls.TypedStyles;
    /// <summary>
    /// Gives ColumnWaitIndicator a trigger extension that inherits IsIndeterminate and Orientation
    /// unchanged, keyed on ProgressBar's dependency properties.
    /// </summary>
    public class ColumnWaitIndicatorTriggerExtension : ProgressBarTriggerExtension {
    }
}
