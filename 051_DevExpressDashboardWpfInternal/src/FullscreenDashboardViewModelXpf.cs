/*
 * View model for a dashboard shown with one item maximized, which keeps only some items locally
 * and takes the rest, with their data and states, from an outer item provider. Invalidation is
 * limited to local items, and master items come from the provider when they are not local. Data
 * for a local item is copied from the provider's item instead of requested when all relevant
 * states already match.
 */
using System.Collections.Generic;
using System.Linq;
using System.Windows;
using System.Collections.Concurrent;
using DevExpress.Dashboard.Localization;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.DashboardCommon;
using DevExpress.Mvvm.UI.Native;
using System.Windows.Threading;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.DataAccess;
using DevExpress.Mvvm.UI;
using DevExpress.Mvvm.Native;
using System.Linq.Expressions;

namespace DevExpress.DashboardWpf.Internal {
	public class FullscreenDashboardViewModelXpf : DashboardViewModelXpf {
		readonly IDashboardInteractivityItemProvider itemProvider;
		public string MaximizedItemName { get; protected set; }
		public FullscreenDashboardViewModelXpf(DevExpress.DashboardCommon.Native.DashboardRestfulService.IXPFService dataService,
			IDashboardInteractivityItemProvider itemProvider, string maximizedItemName)
			: base(dataService, true) {
				MaximizedItemName = maximizedItemName;
				this.itemProvider = itemProvider;
		}
		#region DashboardViewModel overrides
		public override void InvalidateItem(string dashboardItemName) {
			if(interactivityItems.ContainsKey(dashboardItemName))
				base.InvalidateItem(dashboardItemName);
		}
		#endregion
		#region DashboardViewModelBase overrides
		protected override IDashboardInteractivityItem GetMasterItem(string name) {
			return interactivityItems.ContainsKey(name) ? base.GetMasterItem(name) : itemProvider.GetItem(name);
		}
		protected override DevExpress.DashboardCommon.Native.DashboardRestfulService.DashboardItemDataInfo GetItemData(string name, List<DevExpress.DashboardCommon.DashboardItemState> masterItemStates) {
			if(interactivityItems.ContainsKey(name)) {
				IDashboardInteractivityItem item = interactivityItems[name];
				IDashboardInteractivityItem affectedItem = itemProvider.GetItem(name);
				// Reuse is allowed only for items that need complete data and whose own state and
				// every master state equal those held by the provider; any mismatch falls back to
				// the base request.
				if(item.IsCompleteDataNeeded && InteractivityExtensions.IsEquals(item.ItemState, affectedItem.ItemState) &&
					masterItemStates.All(m => InteractivityExtensions.IsEquals(itemProvider.GetMasterItem(m.ItemName).ItemState, m))) {
						var itemData = affectedItem.ItemData;
						item.SetItemData(itemData, affectedItem.CompleteItemData);
						return itemData;
				}
				return base.GetItemData(name, masterItemStates);
			}
			// Non-local items get the data the provider already holds for that name.
			return itemProvider.GetMasterItem(name).ItemData;
		}
		protected override bool AssignItemState(IDashboardInteractivityItem affectedItem, IDashboardInteractivityItem item) {
			// Client state is copied to the provider's item before the base assignment runs.
			affectedItem.AssignClientState(item);
			return base.AssignItemState(affectedItem, item);
		}
		/// <summary>
		/// Left empty so no initial-state event is raised.
		/// </summary>
		protected override void RaiseInitialState(SetInitialDashboardStateWpfEventArgs args) {
		}
		#endregion
	}
}
