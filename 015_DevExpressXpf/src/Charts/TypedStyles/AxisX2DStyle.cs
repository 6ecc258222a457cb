/*
 * Defines a typed style aimed at AxisX2D: GetTargetType reports that type, and each X-axis setting
 * appears twice, once as a typed value and once as a MarkupExtension source. Both members of a
 * pair pass the same AxisX2D dependency property to the inherited accessors: GetValue<T> and
 * SetValue for the value, GetSource_ and SetSource for the source. One axis setting can therefore
 * be given either as a literal or through a markup extension. Settings shared by 2D axes come from
 * Axis2DStyle.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Markup;
	using DevExpress.Xpf.TypedStyles;
	using DevExpress.Xpf.Charts;
	using System.ComponentModel;

	public class AxisX2DStyle : Axis2DStyle {
	    /// <summary>
	    /// Overridden again by SecondaryAxisX2DStyle, which returns SecondaryAxisX2D while keeping
	    /// every property declared here.
	    /// </summary>
	    protected override Type GetTargetType()
	    {
	        return typeof(AxisX2D);
	    }
		#region Properties
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "DateTimeScaleOptions")]
		public DateTimeScaleOptionsBase DateTimeScaleOptions
		{
			get { return GetValue<DateTimeScaleOptionsBase>(AxisX2D.DateTimeScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisX2D), "DateTimeScaleOptions")]
		[Category("Behavior")]
		public MarkupExtension DateTimeScaleOptions_Source
		{
			// Typed MarkupExtension rather than DateTimeScaleOptionsBase, so XAML can assign an
			// extension such as a binding here; the getter goes through GetSource_, not
			// GetValue<T>.
			get { return GetSource_(AxisX2D.DateTimeScaleOptionsProperty); }
			set { SetSource(AxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "NumericScaleOptions")]
		public NumericScaleOptionsBase NumericScaleOptions
		{
			get { return GetValue<NumericScaleOptionsBase>(AxisX2D.NumericScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.NumericScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "NumericScaleOptions")]
		public MarkupExtension NumericScaleOptions_Source
		{
			get { return GetSource_(AxisX2D.NumericScaleOptionsProperty); }
			set { SetSource(AxisX2D.NumericScaleOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisX2D), "QualitativeScaleOptions")]
		[Category("Behavior")]
		public QualitativeScaleOptions QualitativeScaleOptions
		{
			get { return GetValue<QualitativeScaleOptions>(AxisX2D.QualitativeScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisX2D), "QualitativeScaleOptions")]
		[Category("Behavior")]
		public MarkupExtension QualitativeScaleOptions_Source
		{
			get { return GetSource_(AxisX2D.QualitativeScaleOptionsProperty); }
			set { SetSource(AxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "StickToEnd")]
		public bool StickToEnd
		{
			get { return GetValue<bool>(AxisX2D.StickToEndProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.StickToEndProperty, value); }
		}
		[DXTypedStyleDescription(typeof(AxisX2D), "StickToEnd")]
		[Category("Behavior")]
		public MarkupExtension StickToEnd_Source
		{
			// Same pairing for a bool setting: StickToEnd takes a literal true or false,
			// StickToEnd_Source a markup extension.
			get { return GetSource_(AxisX2D.StickToEndProperty); }
			set { SetSource(AxisX2D.StickToEndProperty, value); }
		}
		#endregion
	}
}
