/*
 * Makes the associated chart re-apply its palette by assigning it a cloned copy of the current
 * one.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.Windows.Markup;
	using DevExpress.DashboardCommon;
	using DevExpress.Mvvm.UI;

	public class ChartInvalidateService : ServiceBase, IChartInvalidateService {
		public void Invalidate() {
			var chartControl = (DevExpress.Xpf.Charts.ChartControl)AssociatedObject;
			// A new instance is needed, because setting a dependency property to the same
			// reference raises no change.
			chartControl.Palette =(DevExpress.Xpf.Charts.Palette)chartControl.Palette.Clone();
		}
	}
}
