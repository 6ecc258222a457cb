/*
 * Wraps one gauge's computed model as a bindable element for the WPF gauge view. It derives
 * orientation, display angles, clamped value and target, label text and a numeric format pattern.
 * Most properties read GaugeModel on every access, so assigning a new GaugeModel changes their
 * results. ID and ViewType are fixed in the constructor. A value outside the gauge range is pulled
 * just past the nearer range end by a margin that depends on the view type.
 */
using System;
using System.Linq;
using System.Text;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Viewer;
namespace DevExpress.DashboardWpf.Internal {
	public class GaugeElementInfo : KpiInteractivityElementBase, IGaugeViewTypeProvider {
		public GaugeElementInfo(string id, GaugeItemViewModelXpf viewModel, GaugeModel gaugeModel, DevExpress.DashboardCommon.ViewerData.AxisPoint axisPoint) : base(viewModel, axisPoint) {
			ID = id;
			GaugeModel = gaugeModel;
			// The view type is converted from the shared viewer enum once here, so a later change
			// to the owner's view type does not reach this element.
			ViewType = (GaugeViewType)viewModel.ViewType.ToEnum<DevExpress.DashboardCommon.GaugeViewType, GaugeViewType>();
		}
		public string ID { get; private set; }
		public double EndAngle { get { return GetEndAngle(); } }
		public GaugeModel GaugeModel { get; set; }
		public IndicatorType IndicatorType { get { return (IndicatorType)GaugeModel.DeltaIndicatorType.ToEnum<DevExpress.DashboardCommon.IndicatorType, IndicatorType>(); } }
		public GaugeRangeModel GaugeRangeModel { get { return GaugeModel.Range; } }
		public bool IsHorizontal { get { return ViewType == GaugeViewType.HorizontalBullet; } }
		/// <summary>
		/// Only the two bullet view types count as linear, and of those only HorizontalBullet
		/// counts as horizontal.
		/// </summary>
		public bool IsLinear { get { return ViewType == GaugeViewType.HorizontalBullet || ViewType == GaugeViewType.VerticalBullet; } }
		public new GaugeItemViewModelXpf Owner { get { return (GaugeItemViewModelXpf)base.Owner; } }
		public virtual bool Selected { get; set; }
		/// <summary>
		/// The first caption entry is the label and the second is the sub-label. Either is null
		/// when the array is too short; for example, hidden captions give an empty array, so both
		/// are null.
		/// </summary>
		public string SeriesLabel { get { return GaugeModel.SeriesLabel.Length > 0 ? GaugeModel.SeriesLabel[0] : null; } }
		public string SeriesSubLabel { get { return GaugeModel.SeriesLabel.Length > 1 ? GaugeModel.SeriesLabel[1] : null; } }
		public bool ShowGaugeCaptions { get { return Owner.ShowGaugeCaptions; } }
		public double StartAngle { get { return GetStartAngle(); } }
		/// <summary>
		/// A missing target is coerced as 0, so HasTarget must be checked before Target is treated
		/// as real.
		/// </summary>
		public float Target { get { return CoerceValue(GaugeModel.Range, GaugeModel.Target ?? 0); } }
		public float Value { get { return CoerceValue(GaugeModel.Range, GaugeModel.Value); } }
		public bool HasTarget { get { return GaugeModel.Target != null; } }
		public string ValueLabel { get { return GetLabelCaption(GaugeModel.ValueLabel); } }
		public string ValueLabelFormat { get { return GetValueLabelFormat(); } }
		public GaugeViewType ViewType { get; private set; }
		/// <summary>
		/// Orders the range ends so a reversed range still works, and leaves in-range values
		/// unchanged. Example: range 0..100 with SemiCircular, value 150 becomes 100 + 100/30 ≈
		/// 103.33, and value -5 becomes 0 - 3.33 = -3.33.
		/// </summary>
		protected float CoerceValue(GaugeRangeModel range, float value) {
			var min = Convert.ToSingle(Math.Min(range.MinRangeValue, range.MaxRangeValue));
			var max = Convert.ToSingle(Math.Max(range.MinRangeValue, range.MaxRangeValue));
			if(value < min)
				value = min - GetValueLimit(Math.Abs(max - min));
			if(value > max)
				value = max + GetValueLimit(Math.Abs(max - min));
			return value;
		}
		/// <summary>
		/// Joins at most two caption parts with a newline and ignores any further entries; an empty
		/// array yields an empty string.
		/// </summary>
		protected string GetLabelCaption(string[] caption) {
			var result = new StringBuilder();
			if(caption.Length > 0) {
				result.Append(caption[0]);
				if(caption.Length > 1) result.Append("\n").Append(caption[1]);
			}
			return result.ToString();
		}
		/// <summary>
		/// Returns the overshoot margin as a share of the range width: divisor 30, 15 for full and
		/// three-quarter circles, 45, or 60 for every other type.
		/// </summary>
		protected float GetValueLimit(float range) {
			switch(ViewType) {
				case GaugeViewType.SemiCircular: return range / 30;
				case GaugeViewType.FullCircular: 
				case GaugeViewType.ThreeFourthsCircular:	return range / 15;
				case GaugeViewType.Semicircle45deg: return range / 45;
				default: return range / 60;
			}
		}
		/// <summary>
		/// Pairs with GetStartAngle; for example, Circular runs from -240 to 60, a 300-degree
		/// sweep. Types not listed, including the bullet views, get 0.
		/// </summary>
		private double GetEndAngle() {
			switch(ViewType) {
				case GaugeViewType.Circular: return 60;
				case GaugeViewType.SemiCircular: return 360;
				case GaugeViewType.FullCircular: return 360;
				case GaugeViewType.ThreeFourthsCircular: return 270;
				case GaugeViewType.Semicircle45deg: return 405;
				default: return 0.0;
			}
		}
		/// <summary>
		/// Start angles for the circular view types; types not listed get 0.
		/// </summary>
		private double GetStartAngle() {
			switch(ViewType) {
				case GaugeViewType.Circular: return -240;
				case GaugeViewType.SemiCircular: return 180;
				case GaugeViewType.FullCircular: return 270;
				case GaugeViewType.ThreeFourthsCircular: return 180;
				case GaugeViewType.Semicircle45deg: return 135;
				default: return 0.0;
			}
		}
		/// <summary>
		/// Builds a composite format such as "{0:pattern}"; the doubled braces emit literal braces.
		/// The pattern comes from a formatter built for the current thread culture and the range
		/// ends, and is chosen by the range width.
		/// </summary>
		private string GetValueLabelFormat() {
			var nf =  DevExpress.DashboardCommon.Native.NumericFormatter.CreateInstance(System.Threading.Thread.CurrentThread.CurrentCulture, GaugeRangeModel.MinRangeValue, GaugeRangeModel.MaxRangeValue);
			return string.Format("{{0:{0}}}", (object)nf.GetFormatPattern(GaugeRangeModel.MaxRangeValue - GaugeRangeModel.MinRangeValue)); 
		}
	}
}
