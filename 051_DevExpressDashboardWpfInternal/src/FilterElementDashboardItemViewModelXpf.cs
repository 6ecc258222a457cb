/*
 * Shared base for filter-element items such as the combo box. LoadDataCore fetches filter info
 * from XpfDataService, and OnDataLoaded stores it in FilterInfo and rebuilds Items through
 * CreateDataSource and the subclass's CreateItem. OnSelectedItemsChanged expands the user's
 * selection into axis-point tuples for the interactivity controller. SetSelection goes the other
 * way and asks the controller which of the current Items should appear selected.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.ComponentModel;
using System.Linq;
using System.Windows;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Localization;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.Viewer;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Mvvm.Native;

namespace DevExpress.DashboardWpf.Internal {
	public abstract class FilterElementDashboardItemViewModelXpf<T> : BaseDashboardItemViewModelXpf where T : FilterElementData {
		public const string FilterInfoPropertyName = "FilterInfo";
		private DevExpress.DashboardCommon.ViewModel.FilterElementDashboardItemViewModel ViewModel {
			get { return (DevExpress.DashboardCommon.ViewModel.FilterElementDashboardItemViewModel)base.ItemViewModel; }
		}
		/// <summary>
		/// DependsOnProperties links these members to FilterInfo, so their bindings refresh
		/// whenever FilterInfo changes.
		/// </summary>
		[DependsOnProperties(FilterInfoPropertyName)]
		public abstract bool IsChecked { get; }
		[DependsOnProperties(FilterInfoPropertyName)]
		public virtual ObservableCollection<T> Items { get; set; }
		[DependsOnProperties(FilterInfoPropertyName)]
		public virtual object SelectedItems { get; set; }
		[DependsOnProperties(FilterInfoPropertyName)]
		public virtual bool ShowAllValue { get { return ViewModel.ShowAllValue; } }
		[DependsOnProperties(FilterInfoPropertyName)]
		public virtual bool IsSearchEnabled { get { return ViewModel.EnableSearch; } }
		[Browsable(false), EditorBrowsable(EditorBrowsableState.Never)]
		public virtual DashboardItemDataInfo FilterInfo { get; set; }
		public override bool AllowPrintDashboardItems { get { return false; } }
		protected FilterElementDashboardItemViewModelXpf(object parent, string itemName) : base(parent, itemName) { }
		protected abstract T CreateItem(AxisPoint point);

		public virtual void OnSelectedItemsChanged() {
			// Changes that arrive while IsLoading is set are not passed to the interactivity
			// controller.
			if(IsLoading)
				return;
			// Each selected item adds its own tuples. A regular item adds one, and the all-values
			// item adds one for each child, so selecting it over three values yields three tuples.
			List<AxisPointTuple> axisPointTuples =
				WrapSelectedItems().SelectMany(x => x.GetSelection()).ToList();
			InteractivityController.ProcessMouseClick(axisPointTuples);
			OnItemSelectionChanged(axisPointTuples);
		}
		protected override void SetSelection(List<AxisPointTuple> values) {
			// While Items is still null, before the first load, the selection is left unchanged.
			if(Items != null)
				SelectedItems = ((FilterElementInteractivityController)InteractivityController).GetSelection(IsChecked, Items.ToArray());
		}
		protected override DashboardItemDataInfo LoadDataCore(XpfItemState state) {
			return XpfDataService.GetFilterInfo(state);
		}
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			FilterInfo = result;
			ObservableCollection<T> dataSource = CreateDataSource(FilterInfo.MDData);
			Items = dataSource;
		}

		protected virtual ObservableCollection<T> CreateDataSource(MultiDimensionalData mdData) {
			// Only the first target axis is used, and the points that GetAxisPoints returns from
			// its root become the items, in that order.
			AxisPoint rootAxisPoint = mdData.GetAxisRoot(TargetAxis[0]);
			var dataCollection = new ObservableCollection<T>();
			foreach(AxisPoint axisPoint in rootAxisPoint.GetAxisPoints()) {
				dataCollection.Add(CreateItem(axisPoint));
			}
			return dataCollection;
		}
		protected override InteractivityControllerBase CreateInteractivityController(DataDashboardItem dataDashboardItem) {
			return new FilterElementInteractivityController(this, (DevExpress.DashboardCommon.FilterElementDashboardItem)dataDashboardItem);
		}
		protected virtual object GetSelectedItemsInternal() {
			return SelectedItems;
		}

		/// <summary>
		/// Normalizes the selection into a sequence. A single T becomes a one-item list, an
		/// enumerable is cast to T, and null or any other object gives an empty sequence.
		/// </summary>
		protected IEnumerable<T> WrapSelectedItems(Func<object> getSelectedItems = null) {
			if(getSelectedItems == null)
				getSelectedItems = GetSelectedItemsInternal;
			object obj = getSelectedItems();
			T pointInfo = obj as T;
			if(pointInfo != null)
				return new List<T> { pointInfo };
			return (obj as IEnumerable<object>)
				.Return(x => x.Cast<T>(), Enumerable.Empty<T>);
		}
		protected override void ProcessMouseClick(IList<AxisPointTuple> axisPointTuples) {
			InteractivityController.ProcessMouseClick(axisPointTuples);
		}
		public override bool AllowSetMasterFilter() {
			return true;
		}

		public override bool AllowSetMultiValueMasterFilter() {
			return true;
		}
	}
}
