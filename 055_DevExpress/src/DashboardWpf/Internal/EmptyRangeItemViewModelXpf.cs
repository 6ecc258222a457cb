/*
 * Supplies an inert range view model. It reports itself not ready and not valid, has null bounds
 * and an empty argument member, formats every value as an empty string, yields no series points
 * and rejects every selection range.
 */
using System.Collections.Generic;
using DevExpress.Xpf.Charts;
namespace DevExpress.DashboardWpf.Internal {
	public class EmptyRangeItemViewModelXpf : IRangeItemViewModelXpf {
		public string ArgumentDataMember { get { return string.Empty; } }
		public virtual object End { get { return null; } }
		public bool IsContinuousDateTimeScale { get { return false; } }
		public bool IsQualitativeScale { get { return false; } }
		public bool IsReady { get { return false; } }
		public bool IsValid { get { return false; } }
		public virtual object Max { get { return null; } }
		public DateTimeMeasureUnit MeasureUnit { get { return DateTimeMeasureUnit.Day; } }
		public virtual object Min { get { return null; } }
		public virtual object Start { get { return null; } }
		public string FormatText(object value) { return string.Empty; }
		public double GetComparableValue(object realValue) { return 0d; }
		/// <summary>
		/// Hands the double back, boxed, as the real value, while GetComparableValue maps every
		/// value to 0.
		/// </summary>
		public object GetRealValue(double comparable) { return comparable; }
		/// <summary>
		/// Builds a new empty list on each call, so callers get an enumerable rather than null.
		/// </summary>
		public IEnumerable<IRangeControlSeriesPoint> GetSeriesPoints(object actualAxisY) { return new List<IRangeControlSeriesPoint>(); }
		public bool ValidateSelectionRange(object selectionStart, object selectionEnd) { return false; }
		public void UpdateScale(double actualWidth) {
		}
	}
}
