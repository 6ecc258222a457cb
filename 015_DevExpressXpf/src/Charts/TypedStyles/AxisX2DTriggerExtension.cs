/*
 * Adds four AxisX2D settings to the 2D axis trigger extension: the date-time, numeric and
 * qualitative scale options and StickToEnd. Each is read with GetValue<T> and written with
 * SetValue, keyed on an AxisX2D dependency property with typeof(AxisX2D) as owner. Unlike
 * AxisX2DStyle, it has no MarkupExtension source twins, so a trigger sets these only as typed
 * values.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System.Windows;
	using System.Windows.Controls;
	using DevExpress.Xpf.Charts;
	using DevExpress.Xpf.TypedStyles;
	using System.ComponentModel;		

	/// <summary>
	/// Base of SecondaryAxisX2DTriggerExtension.
	/// </summary>
	public class AxisX2DTriggerExtension : Axis2DTriggerExtension
	{
		#region Properties
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "DateTimeScaleOptions")]
		public DateTimeScaleOptionsBase DateTimeScaleOptions
		{
			get { return GetValue<DateTimeScaleOptionsBase>(AxisX2D.DateTimeScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "NumericScaleOptions")]
		public NumericScaleOptionsBase NumericScaleOptions
		{
			get { return GetValue<NumericScaleOptionsBase>(AxisX2D.NumericScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.NumericScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "QualitativeScaleOptions")]
		public QualitativeScaleOptions QualitativeScaleOptions
		{
			get { return GetValue<QualitativeScaleOptions>(AxisX2D.QualitativeScaleOptionsProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(AxisX2D), "StickToEnd")]
		public bool StickToEnd
		{
			get { return GetValue<bool>(AxisX2D.StickToEndProperty, typeof(AxisX2D)); }
			set { SetValue(AxisX2D.StickToEndProperty, value); }
		}
		#endregion
	}
}
