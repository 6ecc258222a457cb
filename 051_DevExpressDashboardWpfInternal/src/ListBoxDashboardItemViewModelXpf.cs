/*
 * Drives a WPF list box dashboard item whose entries are FilterElementData points. The selection
 * is kept in two lists: visibleCheckedItems mirrors SelectedItems, and invisibleCheckedItems holds
 * checked items that the current FilterCriteria hides. When the criteria change, SyncSelectedItems
 * merges both lists and splits them again with the compiled predicate. It does this under a
 * locker, so the SelectedItems change it causes refreshes visibleCheckedItems without reaching the
 * base handler. GetSelectedItemsInternal reports the union of both lists, and newly loaded data
 * clears them.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;
using System.Linq;
using DevExpress.Data.Filtering;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DashboardCommon.ViewerData;
using DevExpress.Mvvm.DataAnnotations;
using DevExpress.Xpf.Core;
namespace DevExpress.DashboardWpf.Internal {
	public class ListBoxDashboardItemViewModelXpf : FilterElementDashboardItemViewModelXpf<FilterElementData> {
		ListBoxDashboardItemViewModel ViewModel { get { return (ListBoxDashboardItemViewModel)ItemViewModel; } }
		IList<FilterElementData> invisibleCheckedItems = new List<FilterElementData>();
		IList<FilterElementData> visibleCheckedItems = new List<FilterElementData>();
		public ListBoxDashboardItemViewModelXpf(object parent, string itemName) : base(parent, itemName) {
			this.SelectedItemsLocker = new Locker();
		}
		public override bool IsChecked { get { return ViewModel.ListBoxType == ListBoxDashboardItemType.Checked; } }
		public override DashboardItemType ItemType { get { return DashboardItemType.ListBox; } }
		public virtual void OnFilterCriteriaChanged() {
			this.SelectedItemsLocker.DoLockedActionIfNotLocked(() => SyncSelectedItems());
		}
		void SyncSelectedItems() {
#pragma warning disable DX0022
			Func<FilterElementData, bool> performFilter = GetPredicate();
			// Example: A and B are checked and visible, and C was hidden. If the new filter
			// matches A and C, SelectedItems becomes A and C, and invisibleCheckedItems becomes B.
			var newSelection = invisibleCheckedItems.Union(visibleCheckedItems);
			this.SelectedItems = newSelection.Where(x => performFilter(x)).ToList();
			this.invisibleCheckedItems = newSelection.Where(x => !performFilter(x)).ToList();
#pragma warning restore DX0022
		}
		Func<FilterElementData, bool> GetPredicate() {
			// A null criteria gives a match-all predicate, so every remembered checked item
			// becomes selected again.
			if(object.Equals(null, FilterCriteria)) {
				return x => true;
			}
			return CriteriaCompiler.ToPredicate<FilterElementData>(FilterCriteria, new ListBoxDashboardItemCriteriaCompilerDescriptor(), new CriteriaCompilerAuxSettings(false));
		}
		void SyncActualSelection() {
			visibleCheckedItems = WrapSelectedItems(() => SelectedItems).ToList();
		}
		public virtual CriteriaOperator FilterCriteria { get; set; }
		Locker SelectedItemsLocker { get; set; }
		public override void OnSelectedItemsChanged() {
			SyncActualSelection();
			// visibleCheckedItems is refreshed on every change, but the base handler runs only
			// when the change did not come from SyncSelectedItems.
			if(!this.SelectedItemsLocker)
				base.OnSelectedItemsChanged();
		}
		public override DashboardLayoutItem CreateLayoutItem() {
			return new ListBoxDashboardLayoutItem();
		}
		protected override object GetSelectedItemsInternal() {
			return invisibleCheckedItems.Union(visibleCheckedItems);
		}
		protected override FilterElementData CreateItem(AxisPoint point) {
			return new FilterElementData(point);
		}
		protected override ObservableCollection<FilterElementData> CreateDataSource(MultiDimensionalData mdData) {
			var result = base.CreateDataSource(mdData);
			// When ShowAllValue is on and the list is not a checked list, an element built from
			// the root point of the first target axis is placed at the top.
			if(ShowAllValue && !IsChecked) {
				result.Insert(0, new FilterElementData(mdData.GetAxis(TargetAxis[0]).RootPoint));
			}
			return result;
		}
		protected override void OnDataLoaded(DashboardItemDataInfo result) {
			// Remembered selections are dropped before the base class processes the new data.
			ResetFilter();
			base.OnDataLoaded(result);
		}
		protected virtual void ResetFilter() {
			visibleCheckedItems = new List<FilterElementData>();
			invisibleCheckedItems = new List<FilterElementData>();
		}
	}
}
