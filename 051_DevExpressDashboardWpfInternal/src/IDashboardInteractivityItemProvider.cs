/*
 * Gives access to interactivity items by name, and to a master item by name, along with the owning
 * dashboard control. It fetches item data for a name given master item states, raises the initial
 * state event, and applies an item state.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Collections.Generic;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;

    public interface IDashboardInteractivityItemProvider {
        DashboardControl DashboardControl { get; }
        IEnumerable<string> GetItems();
        IDashboardInteractivityItem GetItem(string name);
        IDashboardInteractivityItem GetMasterItem(string name);
        DashboardItemDataInfo GetItemData(string name, List<DashboardItemState> masterItemStates);
        void RaiseInitialState(SetInitialDashboardStateWpfEventArgs args);
        void SetItemState(DashboardItemState itemState);
    }
}
