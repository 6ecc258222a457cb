/*
 * Exposes the dependency properties of ViewPresenter and Navigation as strongly typed CLR
 * properties for use in style and trigger markup. Each style class pairs a value property with a
 * _Source property. The value property reads through GetValue<T>, passing the dependency property
 * and its owner type, and writes through SetValue. The _Source property reads and writes a
 * MarkupExtension for the same dependency property through GetSource_ and SetSource. The trigger
 * extension classes repeat the value properties with identical accessors but declare no _Source
 * twins. Only ViewPresenterStyle overrides GetTargetType here.
 */
namespace DevExpress.Xpf.WindowsUI.Internal.TypedStyles {
	#region ViewPresenterStyle
	/// <summary>
	/// Style wrapper for ViewPresenter with sixteen value properties, each with a _Source twin.
	/// Each pair is keyed by one static dependency property field of ViewPresenter. Renaming or
	/// retyping a property on ViewPresenter therefore has to be mirrored in this class and again in
	/// ViewPresenterTriggerExtension below.
	/// </summary>
	public class ViewPresenterStyle : System.Windows.Controls.TypedStyles.ControlStyle {
		/// <summary>
		/// Overrides the base hook to report ViewPresenter as the target type. Style classes for
		/// derived controls override it again with their own type, as the wizard separator and
		/// footer styles in this document do.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(ViewPresenter); }
		/// <summary>
		/// The attribute names the owner type and the property name as a string. That string
		/// matches the dependency property the accessors use, here AnimationDelayProperty, and the
		/// _Source twin below carries the same attribute arguments. The getter passes
		/// typeof(ViewPresenter) together with the field, and the TimeSpan type argument is the
		/// type the value is returned as.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDelay")]
		public System.TimeSpan AnimationDelay { get { return GetValue<System.TimeSpan>(ViewPresenter.AnimationDelayProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationDelayProperty, value); } }
		/// <summary>
		/// Targets the same AnimationDelayProperty but goes through GetSource_ and SetSource. The
		/// property can therefore be given a MarkupExtension object in place of a TimeSpan value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDelay")]
		public System.Windows.Markup.MarkupExtension AnimationDelay_Source { get { return GetSource_(ViewPresenter.AnimationDelayProperty); } set { SetSource(ViewPresenter.AnimationDelayProperty, value); } }
		/// <summary>
		/// Like every value setter in this class, it hands value straight to SetValue with no
		/// check. A maintainer looking for validation of an AnimationDirection value will not find
		/// it in this class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDirection")]
		public DevExpress.Xpf.WindowsUI.AnimationDirection AnimationDirection { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationDirection>(ViewPresenter.AnimationDirectionProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationDirectionProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDirection")]
		public System.Windows.Markup.MarkupExtension AnimationDirection_Source { get { return GetSource_(ViewPresenter.AnimationDirectionProperty); } set { SetSource(ViewPresenter.AnimationDirectionProperty, value); } }
		/// <summary>
		/// AnimationSelector is a reference type, so null can be assigned. This class passes it to
		/// SetValue as it is.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSelector")]
		public DevExpress.Xpf.WindowsUI.AnimationSelector AnimationSelector { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationSelector>(ViewPresenter.AnimationSelectorProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationSelectorProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSelector")]
		public System.Windows.Markup.MarkupExtension AnimationSelector_Source { get { return GetSource_(ViewPresenter.AnimationSelectorProperty); } set { SetSource(ViewPresenter.AnimationSelectorProperty, value); } }
		/// <summary>
		/// A plain double with no clamping or range check in this class. A value such as 0.5, 0 or
		/// -1 reaches SetValue unchanged.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSpeedRatio")]
		public double AnimationSpeedRatio { get { return GetValue<double>(ViewPresenter.AnimationSpeedRatioProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationSpeedRatioProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSpeedRatio")]
		public System.Windows.Markup.MarkupExtension AnimationSpeedRatio_Source { get { return GetSource_(ViewPresenter.AnimationSpeedRatioProperty); } set { SetSource(ViewPresenter.AnimationSpeedRatioProperty, value); } }
		/// <summary>
		/// Enum-typed like AnimationDirection. It maps to its own AnimationTypeProperty, which is
		/// distinct from the AnimationSelector and AnimationDirection properties above.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationType")]
		public DevExpress.Xpf.WindowsUI.AnimationType AnimationType { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationType>(ViewPresenter.AnimationTypeProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationTypeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationType")]
		public System.Windows.Markup.MarkupExtension AnimationType_Source { get { return GetSource_(ViewPresenter.AnimationTypeProperty); } set { SetSource(ViewPresenter.AnimationTypeProperty, value); } }
		/// <summary>
		/// Typed object, so GetValue&lt;object&gt; returns whatever the property holds without
		/// narrowing it. The setter accepts any value, including null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Content")]
		public object Content { get { return GetValue<object>(ViewPresenter.ContentProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Content")]
		public System.Windows.Markup.MarkupExtension Content_Source { get { return GetSource_(ViewPresenter.ContentProperty); } set { SetSource(ViewPresenter.ContentProperty, value); } }
		/// <summary>
		/// ContentTemplate and ContentTemplateSelector below map to two separate dependency
		/// properties. This class sets each independently and does not choose between them.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate { get { return GetValue<System.Windows.DataTemplate>(ViewPresenter.ContentTemplateProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentTemplateProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplate")]
		public System.Windows.Markup.MarkupExtension ContentTemplate_Source { get { return GetSource_(ViewPresenter.ContentTemplateProperty); } set { SetSource(ViewPresenter.ContentTemplateProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ViewPresenter.ContentTemplateSelectorProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentTemplateSelectorProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplateSelector")]
		public System.Windows.Markup.MarkupExtension ContentTemplateSelector_Source { get { return GetSource_(ViewPresenter.ContentTemplateSelectorProperty); } set { SetSource(ViewPresenter.ContentTemplateSelectorProperty, value); } }
		/// <summary>
		/// DefaultStoryboard holds a Storyboard object. Storyboard further down is typed string,
		/// and Storyboards is a StoryboardCollection. The three map to distinct dependency
		/// properties, so an edit to one does not carry over to the others.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "DefaultStoryboard")]
		public System.Windows.Media.Animation.Storyboard DefaultStoryboard { get { return GetValue<System.Windows.Media.Animation.Storyboard>(ViewPresenter.DefaultStoryboardProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.DefaultStoryboardProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "DefaultStoryboard")]
		public System.Windows.Markup.MarkupExtension DefaultStoryboard_Source { get { return GetSource_(ViewPresenter.DefaultStoryboardProperty); } set { SetSource(ViewPresenter.DefaultStoryboardProperty, value); } }
		/// <summary>
		/// NewContentTranslateX, NewContentTranslateY, OldContentTranslateX and
		/// OldContentTranslateY are doubles, each mapped to its own ViewPresenter dependency
		/// property. This class keeps no relation between the four values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateX")]
		public double NewContentTranslateX { get { return GetValue<double>(ViewPresenter.NewContentTranslateXProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.NewContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateX")]
		public System.Windows.Markup.MarkupExtension NewContentTranslateX_Source { get { return GetSource_(ViewPresenter.NewContentTranslateXProperty); } set { SetSource(ViewPresenter.NewContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateY")]
		public double NewContentTranslateY { get { return GetValue<double>(ViewPresenter.NewContentTranslateYProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.NewContentTranslateYProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateY")]
		public System.Windows.Markup.MarkupExtension NewContentTranslateY_Source { get { return GetSource_(ViewPresenter.NewContentTranslateYProperty); } set { SetSource(ViewPresenter.NewContentTranslateYProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateX")]
		public double OldContentTranslateX { get { return GetValue<double>(ViewPresenter.OldContentTranslateXProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.OldContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateX")]
		public System.Windows.Markup.MarkupExtension OldContentTranslateX_Source { get { return GetSource_(ViewPresenter.OldContentTranslateXProperty); } set { SetSource(ViewPresenter.OldContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateY")]
		public double OldContentTranslateY { get { return GetValue<double>(ViewPresenter.OldContentTranslateYProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.OldContentTranslateYProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateY")]
		public System.Windows.Markup.MarkupExtension OldContentTranslateY_Source { get { return GetSource_(ViewPresenter.OldContentTranslateYProperty); } set { SetSource(ViewPresenter.OldContentTranslateYProperty, value); } }
		/// <summary>
		/// Typed string to match the GetValue&lt;string&gt; call, not Storyboard. StoryboardName
		/// below is also a string but uses StoryboardNameProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboard")]
		public string Storyboard { get { return GetValue<string>(ViewPresenter.StoryboardProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboard")]
		public System.Windows.Markup.MarkupExtension Storyboard_Source { get { return GetSource_(ViewPresenter.StoryboardProperty); } set { SetSource(ViewPresenter.StoryboardProperty, value); } }
		/// <summary>
		/// The getter returns the StoryboardCollection that GetValue yields. This class never
		/// creates a collection itself.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboards")]
		public StoryboardCollection Storyboards { get { return GetValue<StoryboardCollection>(ViewPresenter.StoryboardsProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboards")]
		public System.Windows.Markup.MarkupExtension Storyboards_Source { get { return GetSource_(ViewPresenter.StoryboardsProperty); } set { SetSource(ViewPresenter.StoryboardsProperty, value); } }
		/// <summary>
		/// The last value and _Source pair of the class. A new ViewPresenter property would be
		/// added here as a matching pair with identical attribute arguments.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "StoryboardName")]
		public string StoryboardName { get { return GetValue<string>(ViewPresenter.StoryboardNameProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardNameProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "StoryboardName")]
		public System.Windows.Markup.MarkupExtension StoryboardName_Source { get { return GetSource_(ViewPresenter.StoryboardNameProperty); } set { SetSource(ViewPresenter.StoryboardNameProperty, value); } }
	}
	#endregion
	#region ViewPresenterTriggerExtension
	/// <summary>
	/// Trigger counterpart of ViewPresenterStyle. It has the same sixteen value properties with
	/// identical GetValue/SetValue accessors and attributes, but no _Source members and no
	/// GetTargetType override. A markup extension therefore cannot be assigned through this class's
	/// own properties.
	/// </summary>
	public class ViewPresenterTriggerExtension : System.Windows.Controls.TypedStyles.ControlTriggerExtension {
		/// <summary>
		/// The accessors match ViewPresenterStyle exactly. When a property is added or retyped in
		/// one class, the other needs the same change to stay in step.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDelay")]
		public System.TimeSpan AnimationDelay { get { return GetValue<System.TimeSpan>(ViewPresenter.AnimationDelayProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationDelayProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationDirection")]
		public DevExpress.Xpf.WindowsUI.AnimationDirection AnimationDirection { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationDirection>(ViewPresenter.AnimationDirectionProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationDirectionProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSelector")]
		public DevExpress.Xpf.WindowsUI.AnimationSelector AnimationSelector { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationSelector>(ViewPresenter.AnimationSelectorProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationSelectorProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationSpeedRatio")]
		public double AnimationSpeedRatio { get { return GetValue<double>(ViewPresenter.AnimationSpeedRatioProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationSpeedRatioProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "AnimationType")]
		public DevExpress.Xpf.WindowsUI.AnimationType AnimationType { get { return GetValue<DevExpress.Xpf.WindowsUI.AnimationType>(ViewPresenter.AnimationTypeProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.AnimationTypeProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Content")]
		public object Content { get { return GetValue<object>(ViewPresenter.ContentProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplate")]
		public System.Windows.DataTemplate ContentTemplate { get { return GetValue<System.Windows.DataTemplate>(ViewPresenter.ContentTemplateProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentTemplateProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "ContentTemplateSelector")]
		public System.Windows.Controls.DataTemplateSelector ContentTemplateSelector { get { return GetValue<System.Windows.Controls.DataTemplateSelector>(ViewPresenter.ContentTemplateSelectorProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.ContentTemplateSelectorProperty, value); } }
		/// <summary>
		/// Storyboard-typed here as in the style class, while the Storyboard property further down
		/// stays a string. The two use different dependency property fields.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "DefaultStoryboard")]
		public System.Windows.Media.Animation.Storyboard DefaultStoryboard { get { return GetValue<System.Windows.Media.Animation.Storyboard>(ViewPresenter.DefaultStoryboardProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.DefaultStoryboardProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateX")]
		public double NewContentTranslateX { get { return GetValue<double>(ViewPresenter.NewContentTranslateXProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.NewContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "NewContentTranslateY")]
		public double NewContentTranslateY { get { return GetValue<double>(ViewPresenter.NewContentTranslateYProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.NewContentTranslateYProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateX")]
		public double OldContentTranslateX { get { return GetValue<double>(ViewPresenter.OldContentTranslateXProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.OldContentTranslateXProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "OldContentTranslateY")]
		public double OldContentTranslateY { get { return GetValue<double>(ViewPresenter.OldContentTranslateYProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.OldContentTranslateYProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboard")]
		public string Storyboard { get { return GetValue<string>(ViewPresenter.StoryboardProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardProperty, value); } }
		/// <summary>
		/// Returned as the StoryboardCollection from GetValue, the same as in ViewPresenterStyle.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "Storyboards")]
		public StoryboardCollection Storyboards { get { return GetValue<StoryboardCollection>(ViewPresenter.StoryboardsProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardsProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ViewPresenter), "StoryboardName")]
		public string StoryboardName { get { return GetValue<string>(ViewPresenter.StoryboardNameProperty, typeof(ViewPresenter)); } set { SetValue(ViewPresenter.StoryboardNameProperty, value); } }
	}
	#endregion
}
namespace DevExpress.Xpf.WindowsUI.Navigation.TypedStyles {
	#region NavigationStyle
	/// <summary>
	/// Style wrapper for the Navigation owner type, built on TypedStyleBase rather than
	/// ControlStyle. Unlike ViewPresenterStyle it does not override GetTargetType, so its target
	/// type is whatever its base supplies. Its four value properties each have a _Source twin keyed
	/// by the same Navigation dependency property field.
	/// </summary>
	public class NavigationStyle : DevExpress.Xpf.TypedStyles.TypedStyleBase {
		/// <summary>
		/// Typed object, so the getter returns the stored value with no narrowing cast. The setter
		/// accepts any value, including null.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigateTo")]
		public object NavigateTo { get { return GetValue<object>(Navigation.NavigateToProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigateToProperty, value); } }
		/// <summary>
		/// Uses the same NavigateToProperty as the value property above, but the value is passed as
		/// a MarkupExtension through SetSource.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigateTo")]
		public System.Windows.Markup.MarkupExtension NavigateTo_Source { get { return GetSource_(Navigation.NavigateToProperty); } set { SetSource(Navigation.NavigateToProperty, value); } }
		/// <summary>
		/// An interface type. GetValue&lt;INavigationHandler&gt; returns the stored value typed as
		/// that interface.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationHandler")]
		public INavigationHandler NavigationHandler { get { return GetValue<INavigationHandler>(Navigation.NavigationHandlerProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationHandlerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationHandler")]
		public System.Windows.Markup.MarkupExtension NavigationHandler_Source { get { return GetSource_(Navigation.NavigationHandlerProperty); } set { SetSource(Navigation.NavigationHandlerProperty, value); } }
		/// <summary>
		/// NavigationParameter and NavigationTarget are also object-typed. They map to separate
		/// Navigation dependency properties, so setting one leaves the other as it is in this
		/// class.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationParameter")]
		public object NavigationParameter { get { return GetValue<object>(Navigation.NavigationParameterProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationParameterProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationParameter")]
		public System.Windows.Markup.MarkupExtension NavigationParameter_Source { get { return GetSource_(Navigation.NavigationParameterProperty); } set { SetSource(Navigation.NavigationParameterProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationTarget")]
		public object NavigationTarget { get { return GetValue<object>(Navigation.NavigationTargetProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationTargetProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationTarget")]
		public System.Windows.Markup.MarkupExtension NavigationTarget_Source { get { return GetSource_(Navigation.NavigationTargetProperty); } set { SetSource(Navigation.NavigationTargetProperty, value); } }
	}
	#endregion
	#region NavigationTriggerExtension
	/// <summary>
	/// Trigger counterpart of NavigationStyle, built on TypedTriggerBaseExtension. It has the same
	/// four value properties and accessors, and no _Source members.
	/// </summary>
	public class NavigationTriggerExtension : DevExpress.Xpf.TypedStyles.TypedTriggerBaseExtension {
		/// <summary>
		/// Mirrors NavigationStyle.NavigateTo exactly. The two classes need to change together.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigateTo")]
		public object NavigateTo { get { return GetValue<object>(Navigation.NavigateToProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigateToProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationHandler")]
		public INavigationHandler NavigationHandler { get { return GetValue<INavigationHandler>(Navigation.NavigationHandlerProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationHandlerProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationParameter")]
		public object NavigationParameter { get { return GetValue<object>(Navigation.NavigationParameterProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationParameterProperty, value); } }
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(Navigation), "NavigationTarget")]
		public object NavigationTarget { get { return GetValue<object>(Navigation.NavigationTargetProperty, typeof(Navigation)); } set { SetValue(Navigation.NavigationTargetProperty, value); } }
	}
	#endregion
}
