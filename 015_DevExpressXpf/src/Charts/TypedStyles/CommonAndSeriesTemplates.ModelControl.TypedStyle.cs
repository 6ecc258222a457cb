/*
 * Builds typed style and trigger classes for the chart's point model controls as two parallel
 * inheritance chains. ModelControlStyle maps Flipped and PresentationData onto ModelControl
 * dependency properties, and PredefinedModelControlStyle adds PointColor.
 * PredefinedBar2DModelControlStyle and its eight subclasses change only the GetTargetType result.
 * Each trigger extension mirrors its style class but has no _Source accessors. Every accessor
 * passes the declaring control type, such as typeof(ModelControl), not the subclass's target type,
 * so a derived style reaches inherited properties through the same keys as its base.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	public class ModelControlStyle : ChartElementBaseStyle {
		/// <summary>
		/// Overridden at each level of the chain, and virtual dispatch lets the most derived
		/// override decide the target. For example, SimpleBar2DModelControlStyle reports
		/// SimpleBar2DModelControl even though its properties are declared two and three levels up.
		/// </summary>
		protected override System.Type GetTargetType() { return typeof(ModelControl); }
		/// <summary>
		/// The Category attribute groups Flipped under Behavior for tools that read
		/// System.ComponentModel metadata. PresentationData and PointColor go under Presentation.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "Flipped")]
		public bool Flipped { get { return GetValue<bool>(ModelControl.FlippedProperty, typeof(ModelControl)); } set { SetValue(ModelControl.FlippedProperty, value); } }
		/// <summary>
		/// Stores a markup extension under FlippedProperty through GetSource_ and SetSource, the
		/// same key that the bool accessor above reads and writes.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "Flipped")]
		public System.Windows.Markup.MarkupExtension Flipped_Source { get { return GetSource_(ModelControl.FlippedProperty); } set { SetSource(ModelControl.FlippedProperty, value); } }
		/// <summary>
		/// PresentationData holds a SeriesPointPresentationData object rather than a simple value.
		/// Its _Source twin below lets a markup extension such as a binding supply it instead.
		/// </summary>
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "PresentationData")]
		public SeriesPointPresentationData PresentationData { get { return GetValue<SeriesPointPresentationData>(ModelControl.PresentationDataProperty, typeof(ModelControl)); } set { SetValue(ModelControl.PresentationDataProperty, value); } }
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "PresentationData")]
		public System.Windows.Markup.MarkupExtension PresentationData_Source { get { return GetSource_(ModelControl.PresentationDataProperty); } set { SetSource(ModelControl.PresentationDataProperty, value); } }
	}
	/// <summary>
	/// Trigger counterpart of ModelControlStyle, based on ChartElementBaseTriggerExtension. It
	/// offers only the plain typed values, with no _Source properties.
	/// </summary>
	public class ModelControlTriggerExtension : ChartElementBaseTriggerExtension {
		[System.ComponentModel.Category("Behavior")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "Flipped")]
		public bool Flipped { get { return GetValue<bool>(ModelControl.FlippedProperty, typeof(ModelControl)); } set { SetValue(ModelControl.FlippedProperty, value); } }
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(ModelControl), "PresentationData")]
		public SeriesPointPresentationData PresentationData { get { return GetValue<SeriesPointPresentationData>(ModelControl.PresentationDataProperty, typeof(ModelControl)); } set { SetValue(ModelControl.PresentationDataProperty, value); } }
	}
	/// <summary>
	/// Narrows the target to PredefinedModelControl and adds PointColor, whose type is the WPF
	/// Color structure rather than a brush.
	/// </summary>
	public class PredefinedModelControlStyle : ModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(PredefinedModelControl); }
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PredefinedModelControl), "PointColor")]
		public System.Windows.Media.Color PointColor { get { return GetValue<System.Windows.Media.Color>(PredefinedModelControl.PointColorProperty, typeof(PredefinedModelControl)); } set { SetValue(PredefinedModelControl.PointColorProperty, value); } }
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PredefinedModelControl), "PointColor")]
		public System.Windows.Markup.MarkupExtension PointColor_Source { get { return GetSource_(PredefinedModelControl.PointColorProperty); } set { SetSource(PredefinedModelControl.PointColorProperty, value); } }
	}
	/// <summary>
	/// Adds PointColor to the inherited Flipped and PresentationData trigger values.
	/// </summary>
	public class PredefinedModelControlTriggerExtension : ModelControlTriggerExtension {
		[System.ComponentModel.Category("Presentation")]
		[DevExpress.Xpf.TypedStyles.DXTypedStyleDescription(typeof(PredefinedModelControl), "PointColor")]
		public System.Windows.Media.Color PointColor { get { return GetValue<System.Windows.Media.Color>(PredefinedModelControl.PointColorProperty, typeof(PredefinedModelControl)); } set { SetValue(PredefinedModelControl.PointColorProperty, value); } }
	}
	/// <summary>
	/// Has no members apart from the target type and is the common base for the eight Bar2D model
	/// control styles that follow.
	/// </summary>
	public class PredefinedBar2DModelControlStyle : PredefinedModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(PredefinedBar2DModelControl); }
	}
	/// <summary>
	/// Empty trigger base that matches PredefinedBar2DModelControlStyle. Each Bar2D trigger
	/// extension below derives from it and declares no members.
	/// </summary>
	public class PredefinedBar2DModelControlTriggerExtension : PredefinedModelControlTriggerExtension {
	}
	/// <summary>
	/// From here on, each style class only overrides GetTargetType and each paired trigger
	/// extension is empty. All of them get Flipped, PresentationData and PointColor through
	/// inheritance.
	/// </summary>
	public class BorderlessGradientBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(BorderlessGradientBar2DModelControl); }
	}
	public class BorderlessGradientBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class BorderlessSimpleBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(BorderlessSimpleBar2DModelControl); }
	}
	public class BorderlessSimpleBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class GradientBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(GradientBar2DModelControl); }
	}
	public class GradientBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class SimpleBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(SimpleBar2DModelControl); }
	}
	public class SimpleBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class TransparentBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(TransparentBar2DModelControl); }
	}
	public class TransparentBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class FlatBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(FlatBar2DModelControl); }
	}
	public class FlatBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	public class FlatGlassBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(FlatGlassBar2DModelControl); }
	}
	public class FlatGlassBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
	/// <summary>
	/// Last pair in the chain. Another Bar2D model control would take the same shape: a style class
	/// with its own GetTargetType override and an empty trigger extension.
	/// </summary>
	public class OutsetBar2DModelControlStyle : PredefinedBar2DModelControlStyle {
		protected override System.Type GetTargetType() { return typeof(OutsetBar2DModelControl); }
	}
	public class OutsetBar2DModelControlTriggerExtension : PredefinedBar2DModelControlTriggerExtension {
	}
}
