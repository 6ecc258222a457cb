/*
 * Carries one grid format rule with its style, format and expressions. IsBar reports whether the
 * rule's condition is a bar condition, and it throws if Rule has not been set.
 */
using DevExpress.DashboardCommon.ViewModel;
namespace DevExpress.DashboardWpf.Internal {
	public class GridFormatConditionInfo : IGridFormatConditionInfo {
		public GridFormatRuleModel Rule { get; set; }
		public bool IsBar { get { return ((FormatRuleModelBase)Rule).ConditionModel is BarConditionModel; } }
		public StyleSettingsModel StyleSettingsModel { get; set; }
		public object Format { get; set; }
		public string Expression { get; set; }
		public string SelectiveExpression { get; set; }
	}
}
