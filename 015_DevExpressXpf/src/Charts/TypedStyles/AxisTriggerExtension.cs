/*
 * Gives triggers strongly typed access to Axis properties. Each property wraps one Axis dependency
 * property: the getter reads it through the inherited generic GetValue, passing Axis as the owner
 * type, and the setter writes it through SetValue. The class keeps no state of its own, so a
 * property's getter and setter must name the same dependency property. Warning 1591, about missing
 * XML comments on public members, is turned off for these wrappers.
 */
#pragma warning disable 1591

using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Adds axis-only properties on top of the ones inherited from AxisBaseTriggerExtension.
	/// </summary>
	public class AxisTriggerExtension : AxisBaseTriggerExtension {
		/// <summary>
		/// This property is hidden from the property grid and IntelliSense and marked obsolete.
		/// Existing markup and code that set it still work, while new code is pointed to the scale
		/// options.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
		[System.ComponentModel.Browsable(false)]
		[DXTypedStyleDescription(typeof(Axis), "DateTimeGridAlignment")]
		public DateTimeMeasurementUnit DateTimeGridAlignment { get { return GetValue<DateTimeMeasurementUnit>(Axis.DateTimeGridAlignmentProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeGridAlignmentProperty, value); } }
		/// <summary>
		/// This follows the same hidden, obsolete pattern as DateTimeGridAlignment. Both use the
		/// DateTimeMeasurementUnit type but wrap different Axis dependency properties.
		/// </summary>
		[System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")]
		[DXTypedStyleDescription(typeof(Axis), "DateTimeMeasureUnit")]
		public DateTimeMeasurementUnit DateTimeMeasureUnit { get { return GetValue<DateTimeMeasurementUnit>(Axis.DateTimeMeasureUnitProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeMeasureUnitProperty, value); } }
		/// <summary>
		/// This obsolete, hidden wrapper is the only date-time one here whose value is a
		/// DateTimeOptions object rather than a measurement unit.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), System.Obsolete("The Axis.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
		[DXTypedStyleDescription(typeof(Axis), "DateTimeOptions")]
		public DateTimeOptions DateTimeOptions { get { return GetValue<DateTimeOptions>(Axis.DateTimeOptionsProperty, typeof(Axis)); } set { SetValue(Axis.DateTimeOptionsProperty, value); } }
		/// <summary>
		/// This wraps the numeric grid step and is hidden and obsolete. The obsolete message names
		/// four scale-option properties to use instead.
		/// </summary>
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never), System.ComponentModel.Browsable(false), System.Obsolete("The Axis.GridSpacing property is now obsolete.  Use the Axis.ContinuousNumericScaleOptions.GridSpacing, AxisX.ManualNumericScaleOptions.GridSpacing, Axis.ContinuousDateTimeScaleOptions.GridSpacing, or AxisX.ManualDateTimeScaleOptions.GridSpacing property instead.")]
		[DXTypedStyleDescription(typeof(Axis), "GridSpacing")]
		public double GridSpacing { get { return GetValue<double>(Axis.GridSpacingProperty, typeof(Axis)); } set { SetValue(Axis.GridSpacingProperty, value); } }
		/// <summary>
		/// This is a current, visible wrapper in the Behavior category, shown beside
		/// LogarithmicBase.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis), "Logarithmic")]
		public bool Logarithmic { get { return GetValue<bool>(Axis.LogarithmicProperty, typeof(Axis)); } set { SetValue(Axis.LogarithmicProperty, value); } }
		/// <summary>
		/// The value is a double and passes through the shared GetValue/SetValue path. No range
		/// check happens in this class, so zero or negative values are handed straight to SetValue.
		/// </summary>
		[System.ComponentModel.Category("Behavior")]
		[DXTypedStyleDescription(typeof(Axis), "LogarithmicBase")]
		public double LogarithmicBase { get { return GetValue<double>(Axis.LogarithmicBaseProperty, typeof(Axis)); } set { SetValue(Axis.LogarithmicBaseProperty, value); } }
		/// <summary>
		/// This obsolete range property is typed AxisRange, unlike WholeRange below, which uses
		/// Range.
		/// </summary>
		[System.Obsolete("This property is obsolete now. To specify a custom range, use the Axis2D.VisualRange and AxisBase.WholeRange properties instead. For more information, see the corresponding topic in the documentation."), System.ComponentModel.Browsable(false), System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.ComponentModel.Category("Common")]
		[DXTypedStyleDescription(typeof(Axis), "Range")]
		public AxisRange Range { get { return GetValue<AxisRange>(Axis.RangeProperty, typeof(Axis)); } set { SetValue(Axis.RangeProperty, value); } }
		/// <summary>
		/// This wraps an element rather than a scalar: the getter returns the AxisTitle object held
		/// by the Axis property.
		/// </summary>
		[System.ComponentModel.Category("Elements")]
		[DXTypedStyleDescription(typeof(Axis), "Title")]
		public AxisTitle Title { get { return GetValue<AxisTitle>(Axis.TitleProperty, typeof(Axis)); } set { SetValue(Axis.TitleProperty, value); } }
		/// <summary>
		/// This is one of the replacements named in the Range obsolete message, and it is typed
		/// Range rather than AxisRange.
		/// </summary>
		[System.ComponentModel.Category("Common")]
		[DXTypedStyleDescription(typeof(Axis), "WholeRange")]
		public Range WholeRange { get { return GetValue<Range>(Axis.WholeRangeProperty, typeof(Axis)); } set { SetValue(Axis.WholeRangeProperty, value); } }
	}
}
