/*
 * Immutable event data naming a dashboard item, with three flags set once in the constructor that
 * tell handlers whether to select the master filter item, select affected items and force an
 * update.
 */
using System;

namespace DevExpress.DashboardWpf.Internal {
	public class ViewModelChangeEventArgs : EventArgs {
		public string ItemName { get; private set; }
		public bool SelectMasterFilterItem { get; private set; }
		public bool SelectAffectedItems { get; private set; }
		public bool ForceUpdate { get; private set; }

		public ViewModelChangeEventArgs(string itemName, bool selectMasterFilterItem, bool selectAffectedItems, bool forceUpdate) {
			ItemName = itemName;
			SelectMasterFilterItem = selectMasterFilterItem;
			SelectAffectedItems = selectAffectedItems;
			ForceUpdate = forceUpdate;
		}
	}
}
