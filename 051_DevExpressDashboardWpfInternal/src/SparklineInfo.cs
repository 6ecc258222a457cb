/*
 * Holds a sparkline's value, tooltip values and style settings, and maps sparkline options to WPF
 * editor style settings. The view type selects Area, Bar or WinLoss settings, with Line for any
 * other type. Minimum and maximum point highlighting then share one option, and start and end
 * point highlighting share another.
 */
namespace DevExpress.DashboardWpf.Internal {
	using DevExpress.DashboardCommon;
	using DevExpress.DashboardCommon.Data;
	using DevExpress.DashboardCommon.ViewModel;
	using DevExpress.Xpf.Editors;
	using DevExpress.Xpf.Editors.Settings;

	public class SparklineInfo {
		public static SparklineStyleSettings CreateStyleSettings(SparklineOptionsViewModel sparklineOptions) {
			SparklineStyleSettings styleSettings = null;
			switch (sparklineOptions.ViewType) {
				case SparklineViewType.Area:
					styleSettings = new AreaSparklineStyleSettings();
					break;
				case SparklineViewType.Bar:
					styleSettings = new BarSparklineStyleSettings();
					break;
				case SparklineViewType.WinLoss:
					styleSettings = new WinLossSparklineStyleSettings();
					break;
				// Because Line is the fallback, the highlight assignments below always have
				// settings to write to.
				default:
					styleSettings = new LineSparklineStyleSettings();
					break;
			}
			styleSettings.HighlightMinPoint = styleSettings.HighlightMaxPoint = sparklineOptions.HighlightMinMaxPoints;
			styleSettings.HighlightStartPoint = styleSettings.HighlightEndPoint = sparklineOptions.HighlightStartEndPoints;
			return styleSettings;
		}
    public object Value { get; set; }
    public SparklineTooltipValues TooltipValues { get; set; }
    public SparklineStyleSettings StyleSettings { get; set; }
	}
}
