/*
 * Loads data for dashboard items in an order set by their master items. Load repeatedly picks an
 * item whose masters the provider reports as not loading. It builds a callback that merges
 * caller-supplied selection states with that item's initial states and fetches data from the
 * provider, then hands the callback to the subclass's LoadItem. BeginDataLoading and
 * EndDataLoading bracket the loop, and EndDataLoading runs even when loading throws.
 * SyncDashboardDataLoader passes each item the states already produced by its loaded masters,
 * keeping them until EndDataLoading clears them.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using DevExpress.Native;
using DevExpress.Utils;
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;

namespace DevExpress.DashboardWpf.Internal {
    public interface IDashboardDataLoader {
        IList<string> Load(Dictionary<string, IList<string>> itemToMasterGraph, Dictionary<string, List<DashboardItemState>> allInitialStates, IDashboardInteractivityItemProvider itemProvider, CancellationToken token, DashboardErrorViewModel dashboardError);
    }
    public abstract class DashboardDataLoader : IDashboardDataLoader {
        protected abstract void LoadItem(Dictionary<string, IList<string>> itemToMasterGraph, IDashboardInteractivityItemProvider itemProvider, DashboardErrorViewModel dashboardError, string itemName, Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData);
        protected abstract void BeginDataLoading(IDashboardInteractivityItemProvider itemProvider, List<string> itemNames);
        protected abstract void EndDataLoading();

        /// <summary>
        /// Returns item names in the order they were loaded. An empty graph returns an empty list,
        /// but Begin and End are still called. Cancellation does not stop the loop: it only makes
        /// each callback return null instead of data.
        /// </summary>
        public IList<string> Load(Dictionary<string, IList<string>> itemToMasterGraph, Dictionary<string, List<DashboardItemState>> allInitialStates, IDashboardInteractivityItemProvider itemProvider, CancellationToken token, DashboardErrorViewModel dashboardError) {
            List<string> loadedItems = new List<string>();
            List<string> itemsForLoad = itemToMasterGraph.Keys.ToList();

            BeginDataLoading(itemProvider, itemsForLoad);
            try {
            while (itemsForLoad.Count > 0) {
                string itemName = GetAvailableItemForLoad(itemsForLoad, itemToMasterGraph, itemProvider);
                // An item absent from allInitialStates gets an empty list, so the merge below adds
                // nothing for it.
                List<DashboardItemState> initialStates = allInitialStates.ContainsKey(itemName) ? allInitialStates[itemName] : new List<DashboardItemState>();
                Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData =
                    states => {
                        if (token.IsCancellationRequested) {
                            return null;
                        }
                        // Caller states take precedence, and an initial state is added only when
                        // no caller state has its ItemName. For example, caller states for A plus
                        // initial states for A and B give A (caller) and B (initial).
                        var actualStates = new List<DashboardItemState>(states);
                        foreach (DashboardItemState initialState in initialStates) {
                            if (!actualStates.Any(s => s.ItemName == initialState.ItemName)) {
                                actualStates.Add(initialState);
                            }
                        }
                        DashboardItemDataInfo result = itemProvider.GetItemData(itemName, actualStates);
                        // Checked again after the fetch, so data obtained after a cancel request
                        // is discarded as null.
                        if (token.IsCancellationRequested) {
                            return null;
                        }
                        return result;
                    };
                LoadItem(itemToMasterGraph, itemProvider, dashboardError, itemName, loadData);
                // Removal happens only after LoadItem returns; if LoadItem throws, the finally
                // block still runs EndDataLoading and the exception propagates.
                itemsForLoad.Remove(itemName);
                loadedItems.Add(itemName);
            }
            } finally {
                EndDataLoading();
            }
            return loadedItems;
        }
        /// <summary>
        /// Returns the first name in list order whose masters all report not loading. Readiness
        /// comes from the provider's IsLoading state, not from which names this loop has already
        /// loaded. Throws InvalidOperationException when no remaining item qualifies.
        /// </summary>
        string GetAvailableItemForLoad(List<string> itemNames, Dictionary<string, IList<string>> itemToMasterGraph, IDashboardInteractivityItemProvider itemProvider) {
            foreach (var name in itemNames) {
                bool isMastersLoaded = true;
                foreach (var masterName in itemToMasterGraph[name]) {
                    if (IsMasterItemLoading(itemProvider, masterName))
                        isMastersLoaded = false;
                }
                if (isMastersLoaded)
                    return name;
            }
            throw new InvalidOperationException("There are no loaded master filter items.");
        }
        /// <summary>
        /// Subclasses can override this to change what counts as a master that is still loading.
        /// </summary>
        protected virtual bool IsMasterItemLoading(IDashboardInteractivityItemProvider itemProvider, string masterItemName) {
            return itemProvider.GetMasterItem(masterItemName).IsLoading;
        }
    }
    public class SyncDashboardDataLoader : DashboardDataLoader {
        /// <summary>
        /// Maps each item loaded in the current run to the state returned by its OnLoadData. Add
        /// throws if the same item is loaded twice before EndDataLoading clears the map.
        /// </summary>
        readonly Dictionary<string, DashboardItemState> loadedStates = new Dictionary<string, DashboardItemState>();
        protected override void LoadItem(Dictionary<string, IList<string>> itemToMasterGraph, IDashboardInteractivityItemProvider itemProvider, DashboardErrorViewModel dashboardError, string itemName, Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData) {
            var selectionStates = new List<DashboardItemState>();
            // Masters not yet in loadedStates are skipped, so only masters loaded earlier in this
            // run contribute; the callback's initial states fill the remaining gaps.
            foreach (var masterItemName in itemToMasterGraph[itemName]) {
                if (loadedStates.ContainsKey(masterItemName))
                    selectionStates.Add(loadedStates[masterItemName]);
            }
            // After cancellation this is null, and that null is passed on to OnLoadData.
            DashboardItemDataInfo data = loadData(selectionStates);
            {
                var currentItemState = itemProvider.GetItem(itemName).OnLoadData(data);
                loadedStates.Add(itemName, currentItemState);
            }
        }
        protected override void BeginDataLoading(IDashboardInteractivityItemProvider itemProvider, List<string> itemNames) {

        }
        /// <summary>
        /// Clearing makes the next Load start with no master states left over from this run.
        /// </summary>
        protected override void EndDataLoading() {
            loadedStates.Clear();
        }
    }
}
