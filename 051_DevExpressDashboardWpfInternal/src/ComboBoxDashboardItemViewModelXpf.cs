/*
 * Backs a combo-box filter item. The shared filter-element base builds one FilterElementData for
 * each point under the first target axis root. This subclass adds an all-values entry in
 * non-checked mode and reports checked mode from the common view model's ComboBoxType.
 */
using System.Collections.ObjectModel;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Mvvm;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.DashboardCommon;

namespace DevExpress.DashboardWpf.Internal {
	public class ComboBoxDashboardItemViewModelXpf : FilterElementDashboardItemViewModelXpf<FilterElementData>, IFixedElementViewModel {
		private DevExpress.DashboardCommon.ViewModel.ComboBoxDashboardItemViewModel ViewModel {
			get { return (DevExpress.DashboardCommon.ViewModel.ComboBoxDashboardItemViewModel)base.ItemViewModel; }
		}
		public override bool IsMaximizeButtonVisible { get { return false; } }
		public override bool IsMinimizeButtonVisible { get { return false; } }
		/// <summary>
		/// True only for ComboBoxDashboardItemType.Checked. The base ties it to FilterInfo, so it
		/// is re-read when new filter data arrives.
		/// </summary>
		public override bool IsChecked { get { return ViewModel.ComboBoxType == ComboBoxDashboardItemType.Checked; } }
		public override DashboardItemType ItemType { get { return DashboardItemType.ComboBox; } }

		public ComboBoxDashboardItemViewModelXpf(object parent, string itemName) : base(parent, itemName) { }
	
		public override DashboardLayoutItem CreateLayoutItem() {
			return new ComboBoxDashboardLayoutItem();
		}
		protected override FilterElementData CreateItem(AxisPoint point) {
			return new FilterElementData(point);
		}
		protected override ObservableCollection<FilterElementData> CreateDataSource(MultiDimensionalData mdData) {
			ObservableCollection<FilterElementData> dataSource = base.CreateDataSource(mdData);
			// The root point has no parent, so FilterElementData shows it with the localized
			// all-values caption, and selecting it selects each of its child points. This entry is
			// left out in checked mode.
			if(ShowAllValue && !IsChecked)
				dataSource.Insert(0, new FilterElementData(mdData.GetAxis(TargetAxis[0]).RootPoint));
			return dataSource;
		}
	}
}
