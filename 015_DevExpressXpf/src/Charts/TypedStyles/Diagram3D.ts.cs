#pragma warning disable 1591

namespace DevExpress.Xpf.Charts.TypedStyles {

	/// <summary>
	/// Builds on DiagramStyle, so members that belong to the diagram base type come from there.
	/// Only properties declared on Diagram3D itself appear below, and they are grouped under two
	/// categories: Presentation for the transform, lighting, perspective, scroll and zoom values,
	/// and Navigation for the navigation options and the three runtime flags.
	/// </summary>
	public class Diagram3DStyle : DiagramStyle {
		/// <summary>
		/// Names Diagram3D as the target. Every identifier used below is a Diagram3D dependency
		/// property, so this type and those identifiers must change together.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(Diagram3D); }
		/// <summary>
		/// Typed as the WPF Transform3D base class, so any 3D transform, whether a single transform
		/// or a group, can be assigned. The getter returns whatever instance is stored, without
		/// making a copy in this code.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ContentTransform")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Media.Media3D.Transform3D ContentTransform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for ContentTransformProperty. This lets markup bind the
		/// transform or pull it from resources instead of writing a literal transform.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ContentTransform")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension ContentTransform_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty, value); }
		}
		/// <summary>
		/// A plain double passed straight to SetValue. This accessor neither clamps it nor checks
		/// its range, so any limit on the percentage has to be applied where the dependency
		/// property itself is handled.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "HorizontalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double HorizontalScrollPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty, value); }
		}
		/// <summary>
		/// The MarkupExtension route for HorizontalScrollPercentProperty. Use it, for example, to
		/// bind the scroll position to a view-model value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "HorizontalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension HorizontalScrollPercent_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty, value); }
		}
		/// <summary>
		/// Setting this replaces the whole DiagramLightingCollection value of the property; it does
		/// not add lights to an existing collection. The getter returns the stored collection
		/// object itself, so changes made to it through the getter act on that same instance.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "Lighting")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public DevExpress.Xpf.Charts.DiagramLightingCollection Lighting {
			get { return this.GetValue<DevExpress.Xpf.Charts.DiagramLightingCollection>(DevExpress.Xpf.Charts.Diagram3D.LightingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.LightingProperty, value); }
		}
		/// <summary>
		/// A MarkupExtension for LightingProperty. It lets a whole lighting collection come from a
		/// shared resource instead of being declared inline.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "Lighting")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension Lighting_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.LightingProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.LightingProperty, value); }
		}
		/// <summary>
		/// Holds a NavigationOptions3D object under the Navigation category. Like Lighting,
		/// assigning it replaces the entire options object rather than merging individual settings.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "NavigationOptions")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public DevExpress.Xpf.Charts.NavigationOptions3D NavigationOptions {
			get { return this.GetValue<DevExpress.Xpf.Charts.NavigationOptions3D>(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty, value); }
		}
		/// <summary>
		/// The MarkupExtension route for NavigationOptionsProperty, so options defined once as a
		/// resource can be reused by several styles.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "NavigationOptions")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public System.Windows.Markup.MarkupExtension NavigationOptions_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty, value); }
		}
		/// <summary>
		/// A double sent to SetValue without conversion. Neither this accessor nor the trigger
		/// version below checks the value, so the permitted angle range is not enforced here.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "PerspectiveAngle")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double PerspectiveAngle {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for PerspectiveAngleProperty, so the angle can come from a
		/// binding rather than a literal.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "PerspectiveAngle")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension PerspectiveAngle_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty, value); }
		}
		/// <summary>
		/// The first of three bool flags in the Navigation category; the other two are
		/// RuntimeScrolling and RuntimeZooming. Each flag has its own dependency property, so
		/// setting one leaves the others at their existing values.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeRotation")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeRotation {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty, value); }
		}
		/// <summary>
		/// The MarkupExtension route for RuntimeRotationProperty. It lets the flag follow a bound
		/// setting, for example a user option.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeRotation")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public System.Windows.Markup.MarkupExtension RuntimeRotation_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty, value); }
		}
		/// <summary>
		/// Stored through RuntimeScrollingProperty, separately from the two scroll-percent
		/// properties. Turning it off here does not reset HorizontalScrollPercent or
		/// VerticalScrollPercent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeScrolling")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeScrolling {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for RuntimeScrollingProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeScrolling")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public System.Windows.Markup.MarkupExtension RuntimeScrolling_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty, value); }
		}
		/// <summary>
		/// Stored through RuntimeZoomingProperty, separately from ZoomPercent. Turning it off here
		/// does not reset ZoomPercent.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeZooming")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeZooming {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for RuntimeZoomingProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeZooming")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public System.Windows.Markup.MarkupExtension RuntimeZooming_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty, value); }
		}
		/// <summary>
		/// The vertical partner of HorizontalScrollPercent, a double with no range check in this
		/// accessor.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "VerticalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double VerticalScrollPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty, value); }
		}
		/// <summary>
		/// The MarkupExtension route for VerticalScrollPercentProperty.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "VerticalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension VerticalScrollPercent_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty, value); }
		}
		/// <summary>
		/// A double passed unchanged to ZoomPercentProperty. Zero, negative or very large values
		/// are not rejected at this layer.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ZoomPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double ZoomPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty, value); }
		}
		/// <summary>
		/// Accepts a MarkupExtension for ZoomPercentProperty, for example to bind the zoom level to
		/// a slider.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ZoomPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Markup.MarkupExtension ZoomPercent_Source {
			get { return GetSource_(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty); }
			set { SetSource(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty, value); }
		}
	}
	/// <summary>
	/// The trigger-side twin of Diagram3DStyle, derived from DiagramTriggerExtension. It declares
	/// the same ten value properties over the same Diagram3D identifiers, in the same order and
	/// categories, but no _Source members, so a trigger built from it has no MarkupExtension-typed
	/// members in this class.
	/// </summary>
	public class Diagram3DTriggerExtension : DiagramTriggerExtension {
		/// <summary>
		/// Same accessor shape as the style: GetValue with typeof(Diagram3D) on reads and SetValue
		/// with the shared identifier on writes.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ContentTransform")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public System.Windows.Media.Media3D.Transform3D ContentTransform {
			get { return this.GetValue<System.Windows.Media.Media3D.Transform3D>(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.ContentTransformProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "HorizontalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double HorizontalScrollPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.HorizontalScrollPercentProperty, value); }
		}
		/// <summary>
		/// As in the style, assigning this replaces the whole lighting collection for the triggered
		/// state rather than adding to it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "Lighting")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public DevExpress.Xpf.Charts.DiagramLightingCollection Lighting {
			get { return this.GetValue<DevExpress.Xpf.Charts.DiagramLightingCollection>(DevExpress.Xpf.Charts.Diagram3D.LightingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.LightingProperty, value); }
		}
		/// <summary>
		/// Replaces the entire NavigationOptions3D object when the trigger sets it.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "NavigationOptions")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public DevExpress.Xpf.Charts.NavigationOptions3D NavigationOptions {
			get { return this.GetValue<DevExpress.Xpf.Charts.NavigationOptions3D>(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.NavigationOptionsProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "PerspectiveAngle")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double PerspectiveAngle {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.PerspectiveAngleProperty, value); }
		}
		/// <summary>
		/// Each of the three runtime flags can be switched by a trigger independently of the other
		/// two.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeRotation")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeRotation {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeRotationProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeScrolling")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeScrolling {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeScrollingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "RuntimeZooming")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Navigation)]
		public bool RuntimeZooming {
			get { return this.GetValue<bool>(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.RuntimeZoomingProperty, value); }
		}
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "VerticalScrollPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double VerticalScrollPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.VerticalScrollPercentProperty, value); }
		}
		/// <summary>
		/// ZoomPercent is last in this class, and no accessor here checks its value.
		/// </summary>
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescriptionAttribute(typeof(Diagram3D), "ZoomPercent")]
		[System.ComponentModel.CategoryAttribute(DevExpress.Xpf.TypedStyles.DXTypedStylesCategories.Presentation)]
		public double ZoomPercent {
			get { return this.GetValue<double>(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty, typeof(Diagram3D)); }
			set { SetValue(DevExpress.Xpf.Charts.Diagram3D.ZoomPercentProperty, value); }
		}
	}
}

#pragma warning restore 1591
