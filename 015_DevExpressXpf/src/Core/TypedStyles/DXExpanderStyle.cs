using System.Windows.TypedStyles;
namespace DevExpress.Xpf.Core.TypedStyles {
	/// <summary>
	/// Enables you to create and control the appearance of the <see cref="DevExpress.Xpf.Core.DXExpander"/>.
	/// <para>The DXExpanderStyle defines a consistent appearance for its associated control and defines a collection of property values.</para>
	/// </summary>
	public class DXExpanderStyle: System.Windows.Controls.TypedStyles.DecoratorStyle {
		/// <summary>
		/// This method is used in the designer.
		/// </summary>
		protected override System.Type GetTargetType() {
			// DXExpander is targeted through DecoratorStyle, so this style takes only the
			// FrameworkElement-level members from its base and none of the content or button
			// members.
			return typeof(DevExpress.Xpf.Core.DXExpander);
		}
		/// <summary>
		/// AllowAddingEvent has no summary. Its meaning is defined by DXExpander, and this property
		/// only stores the value for the style.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AllowAddingEvent")]
		public bool AllowAddingEvent { get { return GetValue<bool>(DXExpander.AllowAddingEventProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.AllowAddingEventProperty, value); } }
		/// <summary>
		/// Binding form of AllowAddingEvent, using the same AllowAddingEventProperty key.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AllowAddingEvent")]
		public System.Windows.Markup.MarkupExtension AllowAddingEvent_Source { get { return GetSource_(DXExpander.AllowAddingEventProperty); } set { SetSource(DXExpander.AllowAddingEventProperty, value); } }
		/// <summary>
		/// Gets or sets a value indicating the expanding or collapsing animation completition progress.
		/// <para>The property value ranges between 0 and 1, with 0 indicating that the animation has just started, and with 1 indicating that it has been completed.</para>
		/// <para>In most cases, you will not need to use this property since the animation progress is managed by the control automatically.</para>
		/// <para>The property is used to control the expander animation while customizing the control's look and feel.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AnimationProgress")]
		public double AnimationProgress { get { return GetValue<double>(DXExpander.AnimationProgressProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.AnimationProgressProperty, value); } }
		/// <summary>
		/// Binding form of AnimationProgress. The expected range is 0 to 1; for example, 0.5 means
		/// the animation is halfway. A bound value that keeps changing competes with the control's
		/// own updates to the progress.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AnimationProgress")]
		public System.Windows.Markup.MarkupExtension AnimationProgress_Source { get { return GetSource_(DXExpander.AnimationProgressProperty); } set { SetSource(DXExpander.AnimationProgressProperty, value); } }
		/// <summary>
		/// Gets or sets a storyboard used for collapsing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "CollapseStoryboard")]
		public System.Windows.Media.Animation.Storyboard CollapseStoryboard { get { return GetValue<System.Windows.Media.Animation.Storyboard>(DXExpander.CollapseStoryboardProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.CollapseStoryboardProperty, value); } }
		/// <summary>
		/// Binding form of CollapseStoryboard, which lets the storyboard come from a resource.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "CollapseStoryboard")]
		public System.Windows.Markup.MarkupExtension CollapseStoryboard_Source { get { return GetSource_(DXExpander.CollapseStoryboardProperty); } set { SetSource(DXExpander.CollapseStoryboardProperty, value); } }
		/// <summary>
		/// Gets a value indicating whether the collapsing animation is in progress.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Collapsing")]
		public bool Collapsing { get { return GetValue<bool>(DXExpander.CollapsingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.CollapsingProperty, value); } }
		/// <summary>
		/// Collapsing is documented as a read-only state, but the style still writes to it through
		/// the same key. Reading it is mostly useful in triggers.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Collapsing")]
		public System.Windows.Markup.MarkupExtension Collapsing_Source { get { return GetSource_(DXExpander.CollapsingProperty); } set { SetSource(DXExpander.CollapsingProperty, value); } }
		/// <summary>
		/// Gets or sets the duration of the expanding or collapsing animation (in milliseconds).
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Duration")]
		public double Duration { get { return GetValue<double>(DXExpander.DurationProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.DurationProperty, value); } }
		/// <summary>
		/// Binding form of Duration. The value is in milliseconds, so 300 means 0.3 seconds.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Duration")]
		public System.Windows.Markup.MarkupExtension Duration_Source { get { return GetSource_(DXExpander.DurationProperty); } set { SetSource(DXExpander.DurationProperty, value); } }
		/// <summary>
		/// Gets a value indicating whether the expanding animation is in progress.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Expanding")]
		public bool Expanding { get { return GetValue<bool>(DXExpander.ExpandingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.ExpandingProperty, value); } }
		/// <summary>
		/// Binding form of Expanding, which mirrors Collapsing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "Expanding")]
		public System.Windows.Markup.MarkupExtension Expanding_Source { get { return GetSource_(DXExpander.ExpandingProperty); } set { SetSource(DXExpander.ExpandingProperty, value); } }
		/// <summary>
		/// Gets or sets a storyboard used for expanding.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "ExpandStoryboard")]
		public System.Windows.Media.Animation.Storyboard ExpandStoryboard { get { return GetValue<System.Windows.Media.Animation.Storyboard>(DXExpander.ExpandStoryboardProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.ExpandStoryboardProperty, value); } }
		/// <summary>
		/// Binding form of ExpandStoryboard, the counterpart to CollapseStoryboard_Source.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "ExpandStoryboard")]
		public System.Windows.Markup.MarkupExtension ExpandStoryboard_Source { get { return GetSource_(DXExpander.ExpandStoryboardProperty); } set { SetSource(DXExpander.ExpandStoryboardProperty, value); } }
		/// <summary>
		/// Gets or sets the expander's appearance settings related to horizontal expanding / collapsing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "HorizontalExpand")]
		public DevExpress.Xpf.Core.HorizontalExpandMode HorizontalExpand { get { return GetValue<DevExpress.Xpf.Core.HorizontalExpandMode>(DXExpander.HorizontalExpandProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.HorizontalExpandProperty, value); } }
		/// <summary>
		/// Binding form of HorizontalExpand, whose value is a HorizontalExpandMode.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "HorizontalExpand")]
		public System.Windows.Markup.MarkupExtension HorizontalExpand_Source { get { return GetSource_(DXExpander.HorizontalExpandProperty); } set { SetSource(DXExpander.HorizontalExpandProperty, value); } }
		/// <summary>
		/// Gets or sets a value indicating whether the expander's content is expanded.
		/// <para>Use this property to expand or collapse the DXExpander.</para>
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "IsExpanded")]
		public bool IsExpanded { get { return GetValue<bool>(DXExpander.IsExpandedProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.IsExpandedProperty, value); } }
		/// <summary>
		/// Binding form of IsExpanded. Binding it lets external state drive the expander open or
		/// closed.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "IsExpanded")]
		public System.Windows.Markup.MarkupExtension IsExpanded_Source { get { return GetSource_(DXExpander.IsExpandedProperty); } set { SetSource(DXExpander.IsExpandedProperty, value); } }
		/// <summary>
		/// Specifies whether the control's child stretches to fill the height of the control.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "StretchChild")]
		public bool StretchChild { get { return GetValue<bool>(DXExpander.StretchChildProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.StretchChildProperty, value); } }
		/// <summary>
		/// Binding form of StretchChild.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "StretchChild")]
		public System.Windows.Markup.MarkupExtension StretchChild_Source { get { return GetSource_(DXExpander.StretchChildProperty); } set { SetSource(DXExpander.StretchChildProperty, value); } }
		/// <summary>
		/// Gets or sets the expander's appearance settings related to vertical expanding / collapsing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "VerticalExpand")]
		public DevExpress.Xpf.Core.VerticalExpandMode VerticalExpand { get { return GetValue<DevExpress.Xpf.Core.VerticalExpandMode>(DXExpander.VerticalExpandProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.VerticalExpandProperty, value); } }
		/// <summary>
		/// Binding form of VerticalExpand, the vertical counterpart of HorizontalExpand.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "VerticalExpand")]
		public System.Windows.Markup.MarkupExtension VerticalExpand_Source { get { return GetSource_(DXExpander.VerticalExpandProperty); } set { SetSource(DXExpander.VerticalExpandProperty, value); } }
		/// <summary>
		/// AllowTracksRevealing and TracksRevealing have no summaries. They only store values for
		/// DXExpander's properties of the same names.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AllowTracksRevealing")]
		public bool AllowTracksRevealing { get { return GetValue<bool>(DXExpander.AllowTracksRevealingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.AllowTracksRevealingProperty, value); } }
		/// <summary>
		/// Binding form of AllowTracksRevealing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "AllowTracksRevealing")]
		public System.Windows.Markup.MarkupExtension AllowTracksRevealing_Source { get { return GetSource_(DXExpander.AllowTracksRevealingProperty); } set { SetSource(DXExpander.AllowTracksRevealingProperty, value); } }
		/// <summary>
		/// TracksRevealing is stored through TracksRevealingProperty, separately from
		/// AllowTracksRevealing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "TracksRevealing")]
		public bool TracksRevealing { get { return GetValue<bool>(DXExpander.TracksRevealingProperty, typeof(DevExpress.Xpf.Core.DXExpander)); } set { SetValue(DXExpander.TracksRevealingProperty, value); } }
		/// <summary>
		/// Binding form of TracksRevealing.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(DevExpress.Xpf.Core.DXExpander), "TracksRevealing")]
		public System.Windows.Markup.MarkupExtension TracksRevealing_Source { get { return GetSource_(DXExpander.TracksRevealingProperty); } set { SetSource(DXExpander.TracksRevealingProperty, value); } }
	}
}
