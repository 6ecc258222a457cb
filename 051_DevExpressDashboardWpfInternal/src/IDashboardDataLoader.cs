/*
 * Loads dashboard item data from a string-keyed graph of items, initial item states and an item
 * provider. It takes a cancellation token and an error view model, and returns a list of strings.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System.Collections.Generic;
    using System.Threading;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;

    public interface IDashboardDataLoader {
        IList<string> Load(Dictionary<string, IList<string>> itemToMasterGraph, Dictionary<string, List<DashboardItemState>> initialStates, IDashboardInteractivityItemProvider dashboardInteractivityItemProvider, CancellationToken token, DashboardErrorViewModel dashboardError);
    }
}
