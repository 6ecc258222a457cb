/*
 * Loads dashboard items as a graph of tasks, where an item's task waits for the tasks already
 * created for its master items and passes their resulting states to loadData. createdTasks maps
 * each item name to its task, so masters must go through LoadItem before their dependents to be
 * waited on; EndDataLoading clears the map for the next round. A failed load appends its message
 * to the shared error view model on the captured scheduler, and every successful result is handed
 * to the item's OnLoadData.
 */
using System;
using System.Collections.Generic;
using DevExpress.DashboardCommon;
using System.Threading.Tasks;
using System.Linq;
using DevExpress.DashboardCommon.Native.DashboardRestfulService;
using System.Threading;
using System.Collections.Concurrent;

namespace DevExpress.DashboardWpf.Internal {
    public class AsyncDashboardDataLoader : DashboardDataLoader {
        /// <summary>
        /// Keyed by item name. Dictionary.Add throws if the same item is loaded twice before
        /// EndDataLoading clears the map.
        /// </summary>
        readonly Dictionary<string, Task<DashboardItemState>> createdTasks = new Dictionary<string, Task<DashboardItemState>>();
        protected override void LoadItem(Dictionary<string, IList<string>> itemToMasterGraph, IDashboardInteractivityItemProvider itemProvider, DashboardErrorViewModel dashboardError, string itemName, Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData) {
            var masterTasks = new List<Task<DashboardItemState>>();
            // Masters with no task yet are skipped, so the new task depends only on masters loaded
            // earlier in this round.
            foreach(string masterItemName in itemToMasterGraph[itemName]) {
                if(createdTasks.ContainsKey(masterItemName))
                    masterTasks.Add(createdTasks[masterItemName]);
            }
            createdTasks.Add(itemName, CreateTask(itemName, itemProvider, loadData, masterTasks, dashboardError));
        }
        protected override bool IsMasterItemLoading(IDashboardInteractivityItemProvider itemProvider, string masterItemName) {
            // A master counts as loading only while it has no task here and the base loader also
            // reports it as loading.
            return !createdTasks.ContainsKey(masterItemName) && base.IsMasterItemLoading(itemProvider, masterItemName);
        }
        protected override void BeginDataLoading(IDashboardInteractivityItemProvider itemProvider, List<string> itemNames) {
            itemNames.ForEach(i => itemProvider.GetItem(i).IsLoading = true);
        }
        protected override void EndDataLoading() {
            createdTasks.Clear();
        }
        protected virtual Task<DashboardItemState> CreateTask(string itemName, IDashboardInteractivityItemProvider itemProvider, Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData, IEnumerable<Task<DashboardItemState>> masterTasks, DashboardErrorViewModel dashboardError) {
            // Captures the caller's synchronization context, such as the UI thread, so the error
            // continuation can update the view model there; without a context, the current
            // scheduler is used.
            TaskScheduler currentScheduler = SynchronizationContext.Current != null ? TaskScheduler.FromCurrentSynchronizationContext() : TaskScheduler.Current;
            Task<DashboardItemDataInfo> itemLoadDataTask = !masterTasks.Any() ? CreateMasterTask(loadData) : CreateAffectedTask(masterTasks, loadData);
            // Runs only on fault. The text is the top-level AggregateException message and then
            // the innermost message; later faults append only their innermost message to the
            // existing text.
            itemLoadDataTask.ContinueWith(a => {
                Exception e = a.Exception;
                string message = e.Message;
                while(e.InnerException != null)
                    e = e.InnerException;
                dashboardError.HasErrors = true;
                dashboardError.ErrorMessage = (dashboardError.ErrorMessage ?? message) + Environment.NewLine + e.Message;
            }, CancellationToken.None, TaskContinuationOptions.OnlyOnFaulted, currentScheduler);
            // If the load faulted, a.Result rethrows, so this task faults too, and any dependent
            // item that reads its Result fails in turn.
            return itemLoadDataTask.ContinueWith(a => itemProvider.GetItem(itemName).OnLoadData(a.Result));
        }
        private Task<DashboardItemDataInfo> CreateMasterTask(Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData) {
            // A root item gets an empty state array, because it has no master selections to apply.
            return Task.Factory.StartNew(() => loadData(new DashboardItemState[0]));
        }
        private Task<DashboardItemDataInfo> CreateAffectedTask(IEnumerable<Task<DashboardItemState>> masterTasks, Func<IEnumerable<DashboardItemState>, DashboardItemDataInfo> loadData) {
            // Starts only after every master task has finished, then passes their states in
            // masterTasks order.
            return Task.Factory.ContinueWhenAll(masterTasks.ToArray(), tasks => loadData(tasks.Select(t => t.Result)));
        }
    }
}
