/*
 * Extends the cell style and trigger types with MonthCellControl's date-label formats and
 * today-border properties. MonthCellControlStyle inherits every CellControl setter. It adds
 * plain-value and MarkupExtension pairs for three format strings, a today border brush and a today
 * border thickness, each pair sharing one dependency property. New getters pass MonthCellControl
 * as owner type, while inherited ones still pass CellControl. MonthCellControlTriggerExtension
 * repeats the plain-value members and adds DateString, which the style does not expose.
 */
using System;
using System.Windows.Media;
using System.Windows.Markup;
using DevExpress.Xpf.Scheduling;
using DevExpress.Xpf.TypedStyles;

namespace DevExpress.Xpf.Scheduling.Visual.TypedStyles {
	public class MonthCellControlStyle : CellControlStyle {
		/// <summary>
		/// Replaces the CellControl target, so both the inherited and the new setters apply to
		/// MonthCellControl.
		/// </summary>
		protected override Type GetTargetType() {
			return typeof(MonthCellControl);
		}
		/// <summary>
		/// The setter passes the string straight to SetValue without checking it; a null, empty or
		/// malformed format is not rejected here.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "DayStringFormat")]
		public string DayStringFormat {
			get { return GetValue<string>(MonthCellControl.DayStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.DayStringFormatProperty, value); }
		}
		/// <summary>
		/// Sets the same DayStringFormatProperty from a MarkupExtension, for example a binding or a
		/// resource reference, instead of a literal string.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "DayStringFormat")]
		public MarkupExtension DayStringFormat_Source {
			get { return GetSource_(MonthCellControl.DayStringFormatProperty); }
			set { SetSource(MonthCellControl.DayStringFormatProperty, value); }
		}
		/// <summary>
		/// A separate format string from DayStringFormat, with its own plain and _Source members
		/// that follow the same pattern.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfMonthStringFormat")]
		public string FirstDayOfMonthStringFormat {
			get { return GetValue<string>(MonthCellControl.FirstDayOfMonthStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.FirstDayOfMonthStringFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfMonthStringFormat")]
		public MarkupExtension FirstDayOfMonthStringFormat_Source {
			get { return GetSource_(MonthCellControl.FirstDayOfMonthStringFormatProperty); }
			set { SetSource(MonthCellControl.FirstDayOfMonthStringFormatProperty, value); }
		}
		/// <summary>
		/// A third independent format string; setting it leaves the day and first-of-month formats
		/// untouched.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfYearStringFormat")]
		public string FirstDayOfYearStringFormat {
			get { return GetValue<string>(MonthCellControl.FirstDayOfYearStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.FirstDayOfYearStringFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfYearStringFormat")]
		public MarkupExtension FirstDayOfYearStringFormat_Source {
			get { return GetSource_(MonthCellControl.FirstDayOfYearStringFormatProperty); }
			set { SetSource(MonthCellControl.FirstDayOfYearStringFormatProperty, value); }
		}
		/// <summary>
		/// Distinct from the inherited Background and SelectedBackground. It targets a
		/// MonthCellControl property, so setting it does not change those brushes.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderBackground")]
		public Brush TodayBorderBackground {
			get { return GetValue<Brush>(MonthCellControl.TodayBorderBackgroundProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.TodayBorderBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderBackground")]
		public MarkupExtension TodayBorderBackground_Source {
			get { return GetSource_(MonthCellControl.TodayBorderBackgroundProperty); }
			set { SetSource(MonthCellControl.TodayBorderBackgroundProperty, value); }
		}
		/// <summary>
		/// A single double, not a Thickness, and separate from the inherited bottom and left border
		/// thicknesses.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderThickness")]
		public double TodayBorderThickness {
			get { return GetValue<double>(MonthCellControl.TodayBorderThicknessProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.TodayBorderThicknessProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderThickness")]
		public MarkupExtension TodayBorderThickness_Source {
			get { return GetSource_(MonthCellControl.TodayBorderThicknessProperty); }
			set { SetSource(MonthCellControl.TodayBorderThicknessProperty, value); }
		}
	}

	/// <summary>
	/// Trigger counterpart of MonthCellControlStyle. It inherits the CellControl trigger members,
	/// including IsSelected, and like that base has no _Source members.
	/// </summary>
	public class MonthCellControlTriggerExtension : CellControlTriggerExtension {
		[DXTypedStyleDescription(typeof(MonthCellControl), "DayStringFormat")]
		public string DayStringFormat {
			get { return GetValue<string>(MonthCellControl.DayStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.DayStringFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfMonthStringFormat")]
		public string FirstDayOfMonthStringFormat {
			get { return GetValue<string>(MonthCellControl.FirstDayOfMonthStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.FirstDayOfMonthStringFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "FirstDayOfYearStringFormat")]
		public string FirstDayOfYearStringFormat {
			get { return GetValue<string>(MonthCellControl.FirstDayOfYearStringFormatProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.FirstDayOfYearStringFormatProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderBackground")]
		public Brush TodayBorderBackground {
			get { return GetValue<Brush>(MonthCellControl.TodayBorderBackgroundProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.TodayBorderBackgroundProperty, value); }
		}
		[DXTypedStyleDescription(typeof(MonthCellControl), "TodayBorderThickness")]
		public double TodayBorderThickness {
			get { return GetValue<double>(MonthCellControl.TodayBorderThicknessProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.TodayBorderThicknessProperty, value); }
		}
		/// <summary>
		/// Appears only on the trigger extension; MonthCellControlStyle has no matching setter.
		/// </summary>
		[DXTypedStyleDescription(typeof(MonthCellControl), "DateString")]
		public string DateString {
			get { return GetValue<string>(MonthCellControl.DateStringProperty, typeof(MonthCellControl)); }
			set { SetValue(MonthCellControl.DateStringProperty, value); }
		}
	}
}
