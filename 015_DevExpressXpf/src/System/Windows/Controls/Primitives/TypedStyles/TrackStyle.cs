/*
 * Exposes six Track dependency properties as strongly typed members of a style object and of a
 * matching trigger-condition object. Every getter and setter forwards to the base class's
 * GetValue<T> and SetValue, keyed by the Track dependency property, so the members hold no state
 * of their own. The style also offers a _Source twin per property that stores a MarkupExtension
 * for the same dependency property through GetSource_ and SetSource. The trigger extension offers
 * only the plain typed members.
 */
using System;
using System.Linq;
using System.ComponentModel;
using System.Windows.Controls;
using System.Windows.Controls.Primitives;
using System.Windows.Media.Animation;
namespace System.Windows.Controls.Primitives.TypedStyles {
    public class TrackStyle : System.Windows.TypedStyles.FrameworkElementStyle {
        /// <summary>
        /// Overrides the base target type to name Track as the element type this style describes,
        /// alongside the FrameworkElement members it inherits.
        /// </summary>
        protected override Type GetTargetType() { return typeof(Track); }
        /// <summary>
        /// GetValue receives typeof(Track) as well as the property, and SetValue writes the given
        /// bool against IsDirectionReversedProperty; nothing is cached in this class.
        /// </summary>
        [Description("Gets or sets whether the direction of increasing \"System.Windows.Controls.Primitives.Track.Value\"  is reversed from the default direction.  ")]
        public bool IsDirectionReversed { get { return GetValue<bool>(Track.IsDirectionReversedProperty, typeof(Track)); } set { SetValue(Track.IsDirectionReversedProperty, value); } }
        /// <summary>
        /// Alternative to IsDirectionReversed for non-literal input: the MarkupExtension is stored
        /// via SetSource for the same dependency property, so setting both members targets one
        /// property.
        /// </summary>
        [Description("Gets or sets whether the direction of increasing \"System.Windows.Controls.Primitives.Track.Value\"  is reversed from the default direction.  ")]
        public System.Windows.Markup.MarkupExtension IsDirectionReversed_Source { get { return GetSource_(Track.IsDirectionReversedProperty); } set { SetSource(Track.IsDirectionReversedProperty, value); } }
        
        /// <summary>
        /// Maximum and Minimum are forwarded independently; this class does not check Minimum
        /// against Maximum or against Value.
        /// </summary>
        [Description("Gets or sets the maximum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public double Maximum { get { return GetValue<double>(Track.MaximumProperty, typeof(Track)); } set { SetValue(Track.MaximumProperty, value); } }
        [Description("Gets or sets the maximum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public System.Windows.Markup.MarkupExtension Maximum_Source { get { return GetSource_(Track.MaximumProperty); } set { SetSource(Track.MaximumProperty, value); } }
        
        [Description("Gets or sets the minimum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public double Minimum { get { return GetValue<double>(Track.MinimumProperty, typeof(Track)); } set { SetValue(Track.MinimumProperty, value); } }
        [Description("Gets or sets the minimum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public System.Windows.Markup.MarkupExtension Minimum_Source { get { return GetSource_(Track.MinimumProperty); } set { SetSource(Track.MinimumProperty, value); } }
        
        /// <summary>
        /// Orientation takes the System.Windows.Controls.Orientation enum and is read back through
        /// GetValue&lt;Orientation&gt;, the same way as the numeric members.
        /// </summary>
        [Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Primitives.Track\"  is displayed horizontally or vertically.  ")]
        public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(Track.OrientationProperty, typeof(Track)); } set { SetValue(Track.OrientationProperty, value); } }
        [Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Primitives.Track\"  is displayed horizontally or vertically.  ")]
        public System.Windows.Markup.MarkupExtension Orientation_Source { get { return GetSource_(Track.OrientationProperty); } set { SetSource(Track.OrientationProperty, value); } }
        
        [Description("Gets or sets the current value of the \"System.Windows.Controls.Primitives.Track\"  as determined by the position of the \"System.Windows.Controls.Primitives.Track.Thumb\"  control.  ")]
        public double Value { get { return GetValue<double>(Track.ValueProperty, typeof(Track)); } set { SetValue(Track.ValueProperty, value); } }
        [Description("Gets or sets the current value of the \"System.Windows.Controls.Primitives.Track\"  as determined by the position of the \"System.Windows.Controls.Primitives.Track.Thumb\"  control.  ")]
        public System.Windows.Markup.MarkupExtension Value_Source { get { return GetSource_(Track.ValueProperty); } set { SetSource(Track.ValueProperty, value); } }
        
        /// <summary>
        /// ViewportSize is a plain double like Value; as with every member here, the setter passes
        /// it on unchanged.
        /// </summary>
        [Description("Gets or sets the size of the part of the scrollable content that is visible.  ")]
        public double ViewportSize { get { return GetValue<double>(Track.ViewportSizeProperty, typeof(Track)); } set { SetValue(Track.ViewportSizeProperty, value); } }
        [Description("Gets or sets the size of the part of the scrollable content that is visible.  ")]
        public System.Windows.Markup.MarkupExtension ViewportSize_Source { get { return GetSource_(Track.ViewportSizeProperty); } set { SetSource(Track.ViewportSizeProperty, value); } }
        
    }
    /// <summary>
    /// Trigger-condition counterpart of TrackStyle, with the same six typed members, each
    /// forwarding to GetValue and SetValue with the same Track properties. It has no _Source twins,
    /// so each condition value is set as a typed literal.
    /// </summary>
    public class TrackTriggerExtension : System.Windows.TypedStyles.FrameworkElementTriggerExtension {
        [Description("Gets or sets whether the direction of increasing \"System.Windows.Controls.Primitives.Track.Value\"  is reversed from the default direction.  ")]
        public bool IsDirectionReversed { get { return GetValue<bool>(Track.IsDirectionReversedProperty, typeof(Track)); } set { SetValue(Track.IsDirectionReversedProperty, value); } }
        [Description("Gets or sets the maximum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public double Maximum { get { return GetValue<double>(Track.MaximumProperty, typeof(Track)); } set { SetValue(Track.MaximumProperty, value); } }
        [Description("Gets or sets the minimum possible \"System.Windows.Controls.Primitives.Track.Value\"  of the \"System.Windows.Controls.Primitives.Track\" .  ")]
        public double Minimum { get { return GetValue<double>(Track.MinimumProperty, typeof(Track)); } set { SetValue(Track.MinimumProperty, value); } }
        [Description("Gets or sets a value that indicates whether the \"System.Windows.Controls.Primitives.Track\"  is displayed horizontally or vertically.  ")]
        public System.Windows.Controls.Orientation Orientation { get { return GetValue<System.Windows.Controls.Orientation>(Track.OrientationProperty, typeof(Track)); } set { SetValue(Track.OrientationProperty, value); } }
        [Description("Gets or sets the current value of the \"System.Windows.Controls.Primitives.Track\"  as determined by the position of the \"System.Windows.Controls.Primitives.Track.Thumb\"  control.  ")]
        public double Value { get { return GetValue<double>(Track.ValueProperty, typeof(Track)); } set { SetValue(Track.ValueProperty, value); } }
        [Description("Gets or sets the size of the part of the scrollable content that is visible.  ")]
        public double ViewportSize { get { return GetValue<double>(Track.ViewportSizeProperty, typeof(Track)); } set { SetValue(Track.ViewportSizeProperty, value); } }
        
    }
}
