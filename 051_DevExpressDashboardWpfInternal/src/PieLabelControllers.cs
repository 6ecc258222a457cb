using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Xpf.Charts;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// The texts of a pie slice's label and tooltip, read from the item's data controller. A point's
	/// Tag is its PiePointItem (or the row itself), a series' Tag its series axis point.
	/// </summary>
	public abstract class PieLabelControllerBase {
		protected PieLabelControllerBase(PieItemViewModelXpf owner) {
			Owner = owner;
		}
		protected PieItemViewModelXpf Owner { get; private set; }
		protected PieViewerDataControllerBase DataController { get { return Owner.DataController; } }
		protected static object GetRow(object pointTag) {
			PiePointItem pointItem = pointTag as PiePointItem;
			return pointItem != null ? pointItem.Argument : pointTag;
		}
		/// <summary>The slice's argument: the levels of its argument path joined by the separator.</summary>
		public virtual string GetSeriesPointArgumentText(object pointTag, string separator) {
			return DataController.GetSeriesPointArgumentText(GetRow(pointTag), separator);
		}
		/// <summary>The slice's value as the measure formats it.</summary>
		public virtual string[] GetSeriesPointDisplayTexts(Series series, SeriesPoint seriesPoint) {
			return new[] { DataController.GetValueDisplayText(series.Tag as AxisPoint, GetRow(seriesPoint.Tag), GetValueDataMember(series, seriesPoint)) };
		}
		protected virtual string GetValueDataMember(Series series, SeriesPoint seriesPoint) {
			return series.ValueDataMember;
		}
	}
	/// <summary>Pies whose slices are the measures: a slice's row is the measure it shows.</summary>
	public class PieOnlySeriesLabelController : PieLabelControllerBase {
		public PieOnlySeriesLabelController(PieItemViewModelXpf owner) : base(owner) { }
		protected override string GetValueDataMember(Series series, SeriesPoint seriesPoint) {
			return GetRow(seriesPoint.Tag) as string;
		}
	}
	/// <summary>One pie split by its arguments.</summary>
	public class PieOnlyArgumentsLabelController : PieLabelControllerBase {
		public PieOnlyArgumentsLabelController(PieItemViewModelXpf owner) : base(owner) { }
	}
	/// <summary>Pies (one per series value) whose elements can be selected.</summary>
	public class PieElementSelectionEnabledLabelController : PieLabelControllerBase {
		public PieElementSelectionEnabledLabelController(PieItemViewModelXpf owner) : base(owner) { }
	}
	/// <summary>Pies split by series, each split by arguments.</summary>
	public class PieArgumentsAndSeriesLabelController : PieLabelControllerBase {
		public PieArgumentsAndSeriesLabelController(PieItemViewModelXpf owner) : base(owner) { }
	}
}
