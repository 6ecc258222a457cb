/*
 * Exposes RadarAxisX2D's dependency properties as strongly typed CLR properties on two classes: a
 * style and a trigger extension, each derived from its circular X-axis base. Each value property's
 * getter calls the inherited GetValue with the matching RadarAxisX2D dependency property and the
 * RadarAxisX2D type. Its setter passes the value to the inherited SetValue under that same
 * property. In the style, each value property also has a _Source twin that routes a
 * MarkupExtension through GetSource_ and SetSource for the same property, so a setting can be
 * given as a value or as a markup extension. Several properties carry Obsolete and are hidden from
 * designers.
 */
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.TypedStyles;
using System;
using System.ComponentModel;
using System.Windows.Markup;
namespace DevExpress.Xpf.Charts.TypedStyles {
	/// <summary>
	/// Adds the radar-specific X-axis properties to the circular X-axis style; every accessor here
	/// is a one-line forward, so adding a property means pairing a value accessor with a _Source
	/// accessor on the same dependency property.
	/// </summary>
	public class RadarAxisX2DStyle : CircularAxisX2DStyle {
		/// <summary>
		/// Overrides the base hook so this style reports RadarAxisX2D as its target type;
		/// PolarAxisX2DStyle overrides it the same way for its own axis.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(RadarAxisX2D);
		}
		/// <summary>
		/// Obsolete makes the compiler warn any caller that still uses this property, while
		/// Browsable(false) and EditorBrowsable(Never) keep it out of the property grid and
		/// IntelliSense; code that already sets it still compiles.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeGridAlignment")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)][Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
		public DateTimeMeasurementUnit DateTimeGridAlignment {
			// The RadarAxisX2D type is passed alongside the dependency property on every typed
			// read in this file, so a getter's generic argument must match that property's value
			// type.
			get { return GetValue<DateTimeMeasurementUnit>(RadarAxisX2D.DateTimeGridAlignmentProperty, typeof(RadarAxisX2D)); }
			// Writes go straight to SetValue with no check here; any validation is left to the
			// dependency property and the base class.
			set { SetValue(RadarAxisX2D.DateTimeGridAlignmentProperty, value); }
		}
		/// <summary>
		/// The _Source twin targets the same dependency property as its value property, so both
		/// names describe one setting: the value form takes a plain DateTimeMeasurementUnit, this
		/// form takes a MarkupExtension.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeGridAlignment")][Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		public MarkupExtension DateTimeGridAlignment_Source {
			// Reads go through GetSource_, not GetValue, so this getter returns the stored markup
			// extension rather than a resolved value.
			get { return GetSource_(RadarAxisX2D.DateTimeGridAlignmentProperty); }
			set { SetSource(RadarAxisX2D.DateTimeGridAlignmentProperty, value); }
		}
		/// <summary>
		/// Shares its value type, DateTimeMeasurementUnit, with DateTimeGridAlignment but is bound
		/// to a separate dependency property, so the two settings are independent.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeMeasureUnit")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")]
		[Browsable(false)]
		public DateTimeMeasurementUnit DateTimeMeasureUnit {
			get { return GetValue<DateTimeMeasurementUnit>(RadarAxisX2D.DateTimeMeasureUnitProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeMeasureUnitProperty, value); }
		}
		[Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")][DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeMeasureUnit")]
		public MarkupExtension DateTimeMeasureUnit_Source {
			get { return GetSource_(RadarAxisX2D.DateTimeMeasureUnitProperty); }
			set { SetSource(RadarAxisX2D.DateTimeMeasureUnitProperty, value); }
		}
		/// <summary>
		/// Typed as DateTimeOptions and flagged obsolete; its Obsolete message points to
		/// AxisLabel.TextPattern as the replacement.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeOptions")][EditorBrowsable(EditorBrowsableState.Never)][Browsable(false)][Obsolete("The RadarAxisX2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
		public DateTimeOptions DateTimeOptions {
			get { return GetValue<DateTimeOptions>(RadarAxisX2D.DateTimeOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeOptions")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)]
		[Obsolete("The RadarAxisX2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
		public MarkupExtension DateTimeOptions_Source {
			get { return GetSource_(RadarAxisX2D.DateTimeOptionsProperty); }
			set { SetSource(RadarAxisX2D.DateTimeOptionsProperty, value); }
		}
		/// <summary>
		/// Typed as the base class DateTimeScaleOptionsBase, so any derived options object is
		/// accepted here; the obsolete date-time properties above name its subclasses as their
		/// replacements.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeScaleOptions")]
		[Category("Behavior")]
		public DateTimeScaleOptionsBase DateTimeScaleOptions {
			get { return GetValue<DateTimeScaleOptionsBase>(RadarAxisX2D.DateTimeScaleOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		[Category("Behavior")][DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeScaleOptions")]
		public MarkupExtension DateTimeScaleOptions_Source {
			get { return GetSource_(RadarAxisX2D.DateTimeScaleOptionsProperty); }
			set { SetSource(RadarAxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		/// <summary>
		/// Logarithmic and LogarithmicBase are kept as separate dependency properties, and this
		/// class never checks one against the other.
		/// </summary>
		[Category("Behavior")]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "Logarithmic")]
		public bool Logarithmic {
			get { return GetValue<bool>(RadarAxisX2D.LogarithmicProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.LogarithmicProperty, value); }
		}
		[Category("Behavior")][DXTypedStyleDescription(typeof(RadarAxisX2D), "Logarithmic")]
		public MarkupExtension Logarithmic_Source {
			get { return GetSource_(RadarAxisX2D.LogarithmicProperty); }
			set { SetSource(RadarAxisX2D.LogarithmicProperty, value); }
		}
		/// <summary>
		/// A double with no range check at this layer; whatever the axis does with a zero, one or
		/// negative base is outside this class.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "LogarithmicBase")]
		[Category("Behavior")]
		public double LogarithmicBase {
			get { return GetValue<double>(RadarAxisX2D.LogarithmicBaseProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.LogarithmicBaseProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "LogarithmicBase")]
		[Category("Behavior")]
		public MarkupExtension LogarithmicBase_Source {
			get { return GetSource_(RadarAxisX2D.LogarithmicBaseProperty); }
			set { SetSource(RadarAxisX2D.LogarithmicBaseProperty, value); }
		}
		/// <summary>
		/// Category attributes only group properties in a property grid; Behavior and Common have
		/// no effect at runtime.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "QualitativeScaleOptions")]
		[Category("Behavior")]
		public QualitativeScaleOptions QualitativeScaleOptions {
			get { return GetValue<QualitativeScaleOptions>(RadarAxisX2D.QualitativeScaleOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "QualitativeScaleOptions")]
		[Category("Behavior")]
		public MarkupExtension QualitativeScaleOptions_Source {
			get { return GetSource_(RadarAxisX2D.QualitativeScaleOptionsProperty); }
			set { SetSource(RadarAxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		/// <summary>
		/// Typed as AxisRange, unlike WholeRange below, which is typed as Range; its Obsolete
		/// message names WholeRange as the replacement.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "Range")]
		[Browsable(false)]
		[Category("Common")][Obsolete("The Range property is obsolete now. Use the WholeRange property instead.")]
		public AxisRange Range {
			get { return GetValue<AxisRange>(RadarAxisX2D.RangeProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.RangeProperty, value); }
		}
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Category("Common")]
		[Browsable(false)]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "Range")][Obsolete("The Range property is obsolete now. Use the WholeRange property instead.")]
		public MarkupExtension Range_Source {
			get { return GetSource_(RadarAxisX2D.RangeProperty); }
			set { SetSource(RadarAxisX2D.RangeProperty, value); }
		}
		/// <summary>
		/// Not obsolete and still browsable, so this and DateTimeScaleOptions are the range and
		/// date-time settings that designers show.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "WholeRange")]
		[Category("Common")]
		public Range WholeRange {
			get { return GetValue<Range>(RadarAxisX2D.WholeRangeProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.WholeRangeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "WholeRange")]
		[Category("Common")]
		public MarkupExtension WholeRange_Source {
			get { return GetSource_(RadarAxisX2D.WholeRangeProperty); }
			set { SetSource(RadarAxisX2D.WholeRangeProperty, value); }
		}
	}
	/// <summary>
	/// Gives triggers the same radar-specific properties as the style, bound to the same dependency
	/// properties, but without any _Source accessors, so inside a trigger each property can only be
	/// set by value.
	/// </summary>
	public class RadarAxisX2DTriggerExtension : CircularAxisX2DTriggerExtension {
		/// <summary>
		/// Carries the same Obsolete message and hiding attributes as its style counterpart, so
		/// callers get the same warnings in both places.
		/// </summary>
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeGridAlignment")][Browsable(false)][Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.")]
		public DateTimeMeasurementUnit DateTimeGridAlignment {
			get { return GetValue<DateTimeMeasurementUnit>(RadarAxisX2D.DateTimeGridAlignmentProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeGridAlignmentProperty, value); }
		}
		[Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.")][Browsable(false)]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeMeasureUnit")]
		public DateTimeMeasurementUnit DateTimeMeasureUnit {
			get { return GetValue<DateTimeMeasurementUnit>(RadarAxisX2D.DateTimeMeasureUnitProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeMeasureUnitProperty, value); }
		}
		[Obsolete("The RadarAxisX2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.")]
		[Browsable(false)][EditorBrowsable(EditorBrowsableState.Never)]
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeOptions")]
		public DateTimeOptions DateTimeOptions {
			get { return GetValue<DateTimeOptions>(RadarAxisX2D.DateTimeOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeOptionsProperty, value); }
		}
		/// <summary>
		/// Like every property in this class, it forwards to the same RadarAxisX2D dependency
		/// property as the style property of the same name.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "DateTimeScaleOptions")]
		[Category("Behavior")]
		public DateTimeScaleOptionsBase DateTimeScaleOptions {
			get { return GetValue<DateTimeScaleOptionsBase>(RadarAxisX2D.DateTimeScaleOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.DateTimeScaleOptionsProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "Logarithmic")]
		[Category("Behavior")]
		public bool Logarithmic {
			get { return GetValue<bool>(RadarAxisX2D.LogarithmicProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.LogarithmicProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "LogarithmicBase")]
		[Category("Behavior")]
		public double LogarithmicBase {
			get { return GetValue<double>(RadarAxisX2D.LogarithmicBaseProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.LogarithmicBaseProperty, value); }
		}
		[Category("Behavior")][DXTypedStyleDescription(typeof(RadarAxisX2D), "QualitativeScaleOptions")]
		public QualitativeScaleOptions QualitativeScaleOptions {
			get { return GetValue<QualitativeScaleOptions>(RadarAxisX2D.QualitativeScaleOptionsProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.QualitativeScaleOptionsProperty, value); }
		}
		/// <summary>
		/// Obsolete in favour of WholeRange, matching the style class.
		/// </summary>
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "Range")]
		[Category("Common")]
		[EditorBrowsable(EditorBrowsableState.Never)]
		[Browsable(false)][Obsolete("The Range property is obsolete now. Use the WholeRange property instead.")]
		public AxisRange Range {
			get { return GetValue<AxisRange>(RadarAxisX2D.RangeProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.RangeProperty, value); }
		}
		[DXTypedStyleDescription(typeof(RadarAxisX2D), "WholeRange")]
		[Category("Common")]
		public Range WholeRange {
			get { return GetValue<Range>(RadarAxisX2D.WholeRangeProperty, typeof(RadarAxisX2D)); }
			set { SetValue(RadarAxisX2D.WholeRangeProperty, value); }
		}
	}
}
