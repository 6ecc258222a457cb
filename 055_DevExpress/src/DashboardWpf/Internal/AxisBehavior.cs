/*
 * Sets the grid spacing factor on an axis from its view model through DashboardsAccessor each time
 * the axis DataContext changes.
 */
using System.Windows;
using DevExpress.Mvvm.UI.Interactivity;
using DevExpress.Xpf.Charts;
using DevExpress.Xpf.Charts.DashboardUtils;

namespace DevExpress.DashboardWpf.Internal {
	public class AxisBehavior : Behavior<AxisBase> {
		protected override void OnAttached() {
			base.OnAttached();
			AssociatedObject.DataContextChanged += AssociatedObject_DataContextChanged;
		}
		void AssociatedObject_DataContextChanged(object sender, DependencyPropertyChangedEventArgs e) {
			// The new DataContext must implement IChartAxisGridSpacing. Any other value, including
			// null, is ignored.
			IChartAxisGridSpacing itemViewModel = AssociatedObject.DataContext as IChartAxisGridSpacing;
			if(itemViewModel == null)
				return;
			// This runs only on a change, so a DataContext already present when the behavior
			// attaches raises no event and no factor is set until the next change.
			DashboardsAccessor.SetAxisCustomGridSpacingFactor(AssociatedObject, itemViewModel.GridSpacing);
		}
	}
}
