/*
 * Exposes DXExpander dependency properties as typed CLR properties on an extension derived from
 * DecoratorTriggerExtension. Every getter calls the inherited GetValue<T> with the DXExpander
 * property key and typeof(DXExpander). Every setter calls SetValue with the same key and the new
 * value, so each accessor pair reads and writes exactly one DXExpander property. Each
 * DXTypedStyleDescription attribute names DXExpander and the matching member through nameof, so
 * renaming that member without updating this file fails to compile.
 */
namespace DevExpress.Xpf.Core.TypedStyles {
    using DevExpress.Xpf.TypedStyles;
    using System.Windows;
    using System.Windows.Media.Animation;
    using System.Windows.Markup;
    using System.Windows.Controls.TypedStyles;
    /// <summary>
    /// Unlike the System.Windows.Controls style classes, this type has no GetTargetType override
    /// and no MarkupExtension _Source counterparts, so each property can only be assigned a value
    /// of its declared type.
    /// </summary>
    public class DXExpanderTriggerExtension : DecoratorTriggerExtension {
        /// <summary>
        /// Reads pass typeof(DXExpander) along with the key, while writes pass only the key and the
        /// value; every accessor in this class follows that split.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.AllowAddingEvent))]
        public bool AllowAddingEvent {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.AllowAddingEventProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.AllowAddingEventProperty, value); }
        }
        /// <summary>
        /// AnimationProgress is read with GetValue&lt;double&gt;, and nothing here clamps or checks
        /// the value, so negatives or NaN go straight to SetValue.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.AnimationProgress))]
        public double AnimationProgress {
            get { return GetValue<double>(DevExpress.Xpf.Core.DXExpander.AnimationProgressProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.AnimationProgressProperty, value); }
        }
        /// <summary>
        /// CollapseStoryboard and ExpandStoryboard map to two distinct DXExpander keys, so a
        /// trigger can supply one without the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.CollapseStoryboard))]
        public Storyboard CollapseStoryboard {
            get { return GetValue<Storyboard>(DevExpress.Xpf.Core.DXExpander.CollapseStoryboardProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.CollapseStoryboardProperty, value); }
        }
        /// <summary>
        /// Collapsing and Expanding are independent booleans here; this class does not keep them
        /// mutually exclusive, so a trigger that sets both passes both on.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.Collapsing))]
        public bool Collapsing {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.CollapsingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.CollapsingProperty, value); }
        }
        /// <summary>
        /// Duration goes to SetValue as a raw double, with no unit conversion or range check in
        /// this class.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.Duration))]
        public double Duration {
            get { return GetValue<double>(DevExpress.Xpf.Core.DXExpander.DurationProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.DurationProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.Expanding))]
        public bool Expanding {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.ExpandingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.ExpandingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.ExpandStoryboard))]
        public Storyboard ExpandStoryboard {
            get { return GetValue<Storyboard>(DevExpress.Xpf.Core.DXExpander.ExpandStoryboardProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.ExpandStoryboardProperty, value); }
        }
        /// <summary>
        /// HorizontalExpand and VerticalExpand use separate enum types, so a value meant for one
        /// axis cannot be assigned to the other without a cast.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.HorizontalExpand))]
        public DevExpress.Xpf.Core.HorizontalExpandMode HorizontalExpand {
            get { return GetValue<DevExpress.Xpf.Core.HorizontalExpandMode>(DevExpress.Xpf.Core.DXExpander.HorizontalExpandProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.HorizontalExpandProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.IsExpanded))]
        public bool IsExpanded {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.IsExpandedProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.IsExpandedProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.StretchChild))]
        public bool StretchChild {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.StretchChildProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.StretchChildProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.VerticalExpand))]
        public DevExpress.Xpf.Core.VerticalExpandMode VerticalExpand {
            get { return GetValue<DevExpress.Xpf.Core.VerticalExpandMode>(DevExpress.Xpf.Core.DXExpander.VerticalExpandProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.VerticalExpandProperty, value); }
        }
        /// <summary>
        /// AllowTracksRevealing and TracksRevealing are two distinct DXExpander keys, and nothing
        /// here ties one to the other.
        /// </summary>
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.AllowTracksRevealing))]
        public bool AllowTracksRevealing {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.AllowTracksRevealingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.AllowTracksRevealingProperty, value); }
        }
        [DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander),nameof(DevExpress.Xpf.Core.DXExpander.TracksRevealing))]
        public bool TracksRevealing {
            get { return GetValue<bool>(DevExpress.Xpf.Core.DXExpander.TracksRevealingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); }
            set { SetValue(DevExpress.Xpf.Core.DXExpander.TracksRevealingProperty, value); }
        }
        /// <summary>
        /// A public parameterless constructor lets XAML create the extension and then assign the
        /// properties above.
        /// </summary>
        public DXExpanderTriggerExtension() {}
    }
}
