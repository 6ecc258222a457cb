/*
 * Exposes the circular Y axis dependency properties to typed style triggers as strongly typed
 * wrappers. Each getter calls GetValue with the axis's own dependency property and the
 * CircularAxisY2D type, and each setter passes the value to SetValue for that same property. The
 * radar and polar style and trigger classes derive from the circular ones, so they share every
 * wrapper below without redeclaring it.
 */
namespace DevExpress.Xpf.Charts.TypedStyles {
	using System;
	using System.Windows;
	using System.Windows.Media;
	using System.Windows.Markup;
	using System.Windows.TypedStyles;

	using DevExpress.Xpf.TypedStyles;

	/// <summary>
	/// Contains only trigger-side wrappers, with no _Source companions. A trigger condition can
	/// therefore compare against plain values only.
	/// </summary>
	public class CircularAxisY2DTriggerExtension : AxisBaseTriggerExtension {
		#region Dependency Properties

		#region Brush
		/// <summary>
		/// The Category attribute groups this property under "Brushes" in property grids. The other
		/// properties are grouped under "Behavior", "Presentation" or "Common".
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "Brush")]
		[System.ComponentModel.Category("Brushes")]
		public System.Windows.Media.Brush Brush {
			get { return GetValue<System.Windows.Media.Brush>(CircularAxisY2D.BrushProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.BrushProperty, value); }
		}
		#endregion
		#region DateTimeGridAlignment
		/// <summary>
		/// Obsolete with error set to false, so code that still uses it compiles with a warning
		/// rather than failing. Browsable(false) and EditorBrowsable(Never) hide it from property
		/// grids and IntelliSense, but XAML can still set it.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeGridAlignment")]
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The DateTimeGridAlignment property is now obsolete. Use the GridAlignment property of the ContinuousDateTimeScaleOptions or ManualDateTimeScaleOptions object assigned to the DateTimeScaleOptions property instead of the DateTimeGridAlignment property.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public DateTimeMeasurementUnit DateTimeGridAlignment {
			get { return GetValue<DateTimeMeasurementUnit>(CircularAxisY2D.DateTimeGridAlignmentProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.DateTimeGridAlignmentProperty, value); }
		}
		#endregion
		#region DateTimeMeasureUnit
		/// <summary>
		/// Also obsolete with only a warning. It shares the DateTimeMeasurementUnit type with
		/// DateTimeGridAlignment, yet it is stored under its own separate dependency property.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeMeasureUnit")]
		[System.ComponentModel.Browsable(false)]
		[System.Obsolete("The Axis.DateTimeMeasureUnit property is now obsolete. Use the AxisX.ManualDateTimeScaleOptions.MeasureUnit property instead.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public DateTimeMeasurementUnit DateTimeMeasureUnit {
			get { return GetValue<DateTimeMeasurementUnit>(CircularAxisY2D.DateTimeMeasureUnitProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.DateTimeMeasureUnitProperty, value); }
		}
		#endregion
		#region DateTimeOptions
		/// <summary>
		/// Hidden and obsolete like the two properties above. It still reads and writes its own
		/// DateTimeOptionsProperty.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeOptions")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		[System.Obsolete("The CircularAxisY2D.DateTimeOptions property is obsolete now. Use the AxisLabel.TextPattern property instead.", false)]
		public DateTimeOptions DateTimeOptions {
			get { return GetValue<DateTimeOptions>(CircularAxisY2D.DateTimeOptionsProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.DateTimeOptionsProperty, value); }
		}
		#endregion
		#region DateTimeScaleOptions
		/// <summary>
		/// Typed as ContinuousDateTimeScaleOptions, so the setter accepts only that type or a
		/// subtype.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "DateTimeScaleOptions")]
		[System.ComponentModel.Category("Behavior")]
		public ContinuousDateTimeScaleOptions DateTimeScaleOptions {
			get { return GetValue<ContinuousDateTimeScaleOptions>(CircularAxisY2D.DateTimeScaleOptionsProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.DateTimeScaleOptionsProperty, value); }
		}
		#endregion
		#region Logarithmic
		/// <summary>
		/// Logarithmic and LogarithmicBase are independent dependency properties. A trigger can set
		/// one without touching the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "Logarithmic")]
		[System.ComponentModel.Category("Behavior")]
		public bool Logarithmic {
			get { return GetValue<bool>(CircularAxisY2D.LogarithmicProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.LogarithmicProperty, value); }
		}
		#endregion
		#region LogarithmicBase
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "LogarithmicBase")]
		[System.ComponentModel.Category("Behavior")]
		public double LogarithmicBase {
			get { return GetValue<double>(CircularAxisY2D.LogarithmicBaseProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.LogarithmicBaseProperty, value); }
		}
		#endregion
		#region NumericScaleOptions
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "NumericScaleOptions")]
		[System.ComponentModel.Category("Behavior")]
		public ContinuousNumericScaleOptions NumericScaleOptions {
			get { return GetValue<ContinuousNumericScaleOptions>(CircularAxisY2D.NumericScaleOptionsProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.NumericScaleOptionsProperty, value); }
		}
		#endregion
		#region Range
		/// <summary>
		/// Obsolete in favour of WholeRange, but Range and WholeRange point at different dependency
		/// properties. Setting one through this wrapper does not write the other.
		/// </summary>
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "Range")]
		[System.ComponentModel.Browsable(false)]
		[System.ComponentModel.Category("Common")]
		[System.Obsolete("The Range property is obsolete now. Use the WholeRange property instead.", false)]
		[System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)]
		public AxisRange Range {
			get { return GetValue<AxisRange>(CircularAxisY2D.RangeProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.RangeProperty, value); }
		}
		#endregion
		#region Thickness
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "Thickness")]
		[System.ComponentModel.Category("Presentation")]
		public int Thickness {
			get { return GetValue<int>(CircularAxisY2D.ThicknessProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.ThicknessProperty, value); }
		}
		#endregion
		#region TickmarksCrossAxis
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksCrossAxis")]
		[System.ComponentModel.Category("Presentation")]
		public bool TickmarksCrossAxis {
			get { return GetValue<bool>(CircularAxisY2D.TickmarksCrossAxisProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksCrossAxisProperty, value); }
		}
		#endregion
		#region TickmarksLength
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksLength")]
		[System.ComponentModel.Category("Presentation")]
		public int TickmarksLength {
			get { return GetValue<int>(CircularAxisY2D.TickmarksLengthProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksLengthProperty, value); }
		}
		#endregion
		#region TickmarksMinorLength
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorLength")]
		[System.ComponentModel.Category("Presentation")]
		public int TickmarksMinorLength {
			get { return GetValue<int>(CircularAxisY2D.TickmarksMinorLengthProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksMinorLengthProperty, value); }
		}
		#endregion
		#region TickmarksMinorThickness
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorThickness")]
		[System.ComponentModel.Category("Presentation")]
		public int TickmarksMinorThickness {
			get { return GetValue<int>(CircularAxisY2D.TickmarksMinorThicknessProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksMinorThicknessProperty, value); }
		}
		#endregion
		#region TickmarksMinorVisible
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksMinorVisible")]
		[System.ComponentModel.Category("Behavior")]
		public bool TickmarksMinorVisible {
			get { return GetValue<bool>(CircularAxisY2D.TickmarksMinorVisibleProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksMinorVisibleProperty, value); }
		}
		#endregion
		#region TickmarksThickness
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksThickness")]
		[System.ComponentModel.Category("Presentation")]
		public int TickmarksThickness {
			get { return GetValue<int>(CircularAxisY2D.TickmarksThicknessProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksThicknessProperty, value); }
		}
		#endregion
		#region TickmarksVisible
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "TickmarksVisible")]
		[System.ComponentModel.Category("Behavior")]
		public bool TickmarksVisible {
			get { return GetValue<bool>(CircularAxisY2D.TickmarksVisibleProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.TickmarksVisibleProperty, value); }
		}
		#endregion
		#region Visible
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "Visible")]
		[System.ComponentModel.Category("Behavior")]
		public bool Visible {
			get { return GetValue<bool>(CircularAxisY2D.VisibleProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.VisibleProperty, value); }
		}
		#endregion
		#region WholeRange
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "WholeRange")]
		[System.ComponentModel.Category("Common")]
		public Range WholeRange {
			get { return GetValue<Range>(CircularAxisY2D.WholeRangeProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.WholeRangeProperty, value); }
		}
		#endregion
		#region AlwaysShowZeroLevel
		[DXTypedStyleDescription(typeof(CircularAxisY2D), "AlwaysShowZeroLevel")]
		[System.ComponentModel.Category("Behavior")]
		public bool AlwaysShowZeroLevel {
			get { return GetValue<bool>(CircularAxisY2D.AlwaysShowZeroLevelProperty, typeof(CircularAxisY2D)); }
			set { SetValue(CircularAxisY2D.AlwaysShowZeroLevelProperty, value); }
		}
		#endregion
		#endregion
	}

	/// <summary>
	/// Changes only the reported target type. The base style supplies everything else.
	/// </summary>
	public class RadarAxisY2DStyle : CircularAxisY2DStyle {
		protected override Type GetTargetType() { return typeof(RadarAxisY2D); }

	}

	/// <summary>
	/// Adds nothing. Trigger properties used under a radar axis are the inherited ones, which still
	/// pass typeof(CircularAxisY2D) as the owner type.
	/// </summary>
	public class RadarAxisY2DTriggerExtension : CircularAxisY2DTriggerExtension {
	}

	/// <summary>
	/// Changes only the target type, in the same way as the radar style.
	/// </summary>
	public class PolarAxisY2DStyle : CircularAxisY2DStyle {
		protected override Type GetTargetType() { return typeof(PolarAxisY2D); }

	}

	/// <summary>
	/// Inherits every circular axis trigger wrapper without change.
	/// </summary>
	public class PolarAxisY2DTriggerExtension : CircularAxisY2DTriggerExtension {
	}
}
