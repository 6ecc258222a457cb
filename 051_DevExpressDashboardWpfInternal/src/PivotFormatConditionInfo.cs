using DevExpress.DashboardCommon.ViewModel;
namespace DevExpress.DashboardWpf.Internal {
	/// <summary>
	/// One conditional format of the pivot grid: the rule and style it comes from, the measure it
	/// formats, the look (a Format, or a DataBarFormat for a bar rule), and the expressions that select its cells. MinValue and MaxValue are a
	/// bar's range, shifted so that the zero position maps to 0.
	/// </summary>
	public class PivotFormatConditionInfo {
		public PivotFormatRuleModel Rule { get; set; }
		public string MeasureName { get; set; }
		public object Format { get; set; }
		public decimal MinValue { get; set; }
		public decimal MaxValue { get; set; }
		public string NormalizedValueMeasureId { get; set; }
		public string FormatConditionMeasureId { get; set; }
		public int FormatConditionStyleSettingsIndex { get; set; }
		public string Expression { get; set; }
		public string SelectiveExpression { get; set; }
	}
}
