/*
 * Tracks which dashboard items filter which other items. After a selection change, it decides
 * which items must reload and which master items each one is filtered by. The constructor builds
 * two name-keyed graphs: one from each item to the master items filtering it, and one from each
 * master item to the items it affects. An item change marks items as not loaded and records their
 * masters in ItemToMaster, which acts as a pending batch. OnLoadData is raised at once on a forced
 * update, otherwise after a 350 ms quiet period, and a handler then calls LoadData, which hands
 * the batch and the master item states to the dashboard's data loader.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using System.Threading;
using System.Windows.Threading;
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.Mvvm;

namespace DevExpress.DashboardWpf.Internal {
    public class DashboardDependencyController {
        internal const int InteractivityTimerInterval = 350;

        public event EventHandler OnChanged;
        public event EventHandler OnLoadData;

        /// <summary>
        /// Keyed by item name, this lists the master item names whose filter applies to that item.
        /// It is built once in the constructor and keeps only names the provider resolves as master
        /// items.
        /// </summary>
        readonly Dictionary<string, IList<string>> itemToMasterGraph =
            new Dictionary<string, IList<string>>();

        /// <summary>
        /// Keyed by master item name, this lists the items its selection affects. Every provider
        /// item gets an entry, which may be empty.
        /// </summary>
        readonly Dictionary<string, IList<string>> masterToItemGraph =
            new Dictionary<string, IList<string>>();

        protected Dictionary<string, IList<string>> ItemToMasterGraph {
            get { return itemToMasterGraph; }
        }

        protected Dictionary<string, IList<string>> MasterToItemGraph {
            get { return masterToItemGraph; }
        }

        /// <summary>
        /// Pending batch of items invalidated since the last LoadData, each with the masters to
        /// filter by. It is null until InvalidateAllItems or the first item change creates it, and
        /// LoadData swaps in a fresh dictionary.
        /// </summary>
        protected Dictionary<string, IList<string>> ItemToMaster { get; private set; }

        readonly Dashboard dashboard;
        readonly IDashboardInteractivityItemProvider itemProvider;
        readonly DispatcherTimer timer;
        /// <summary>
        /// Token of the most recent load; it is replaced on each load so the loader can stop an
        /// earlier load that is still running.
        /// </summary>
        CancellationTokenSource cancellationTokenSource;

        /// <summary>
        /// Cleared by the first LoadData that finds pending items, so the initial-state event is
        /// raised only once.
        /// </summary>
        bool isFirstLoad = true;

        protected IDashboardInteractivityItemProvider ItemProvider {
            get { return itemProvider; }
        }

        public DashboardDependencyController(Dashboard dashboard,
            IDashboardInteractivityItemProvider itemProvider) {
            this.dashboard = dashboard;
            this.itemProvider = itemProvider;
            // Both graphs are filled for every item before any change can arrive, because the
            // handlers index them by name. Loaded events only raise OnChanged and invalidate
            // nothing.
            foreach(var i in itemProvider.GetItems()) {
                FillMasterFilterItems(i);
                FillAffectedItems(i);
                var item = itemProvider.GetItem(i);
                item.Changed += OnItemChanged;
                item.OnLoaded += (sender, e) => RaiseItemChanged(sender);
            }
            timer = new DispatcherTimer();
            // 3,500,000 ticks of 100 ns equal 350 ms, the same as InteractivityTimerInterval; the
            // timer delays load requests for non-forced changes.
            timer.Interval = new TimeSpan(3500000);
            timer.Tick += OnTimerTick;
        }

        public void InvalidateAllItems() {
            // Starts a new batch and discards any pending entries.
            ItemToMaster = new Dictionary<string, IList<string>>();
            foreach(var item in ItemToMasterGraph) {
                var masterItemName = item.Key;

                var masterItemNames = new List<string>(item.Value);
                // When the item and one of its masters filter each other, that master is kept only
                // if MasterItemHasSelection says its selection applies. This keeps two items from
                // filtering each other in the same load.
                foreach(var i in item.Value) {
                    if(ItemToMasterGraph.ContainsKey(i) && ItemToMasterGraph[i].Contains(masterItemName) && !MasterItemHasSelection(masterItemName, i))
                        masterItemNames.Remove(i);
                }

                InvalidateItem(masterItemName, masterItemNames);
            }
            RaiseLoadData();
        }

        protected virtual void LoadData(Dictionary<string, IList<string>> itemToMasterGraph, Dictionary<string, List<DashboardItemState>> initialStates, DashboardErrorViewModel dashboardError) {
            DashboardControl control = itemProvider.DashboardControl;
            // The previous load is cancelled before a new token is issued, so at most one load
            // holds a live token.
            if(cancellationTokenSource != null && !cancellationTokenSource.IsCancellationRequested) {
                cancellationTokenSource.Cancel();
            }
            cancellationTokenSource = new CancellationTokenSource();

            var loader = control.ServiceContainer.GetService<IDashboardDataLoader>();
            loader.Load(itemToMasterGraph, initialStates, itemProvider, cancellationTokenSource.Token, dashboardError);
        }

        void FillMasterFilterItems(string itemName) {
            var items = new List<string>();
            foreach(var name in DevExpress.DashboardCommon.Native.DashboardExportModelConfigurator.GetMasterFilterItems(dashboard, itemName)) {
                // Only names the provider resolves as master items are added.
                if(itemProvider.GetMasterItem(name) != null)
                    items.Add(name);
            }
            itemToMasterGraph.Add(itemName, items);
        }

        void FillAffectedItems(string masterItemName) {
            var targets = new List<string>();
            DataDashboardItem masterItem;
            if(dashboard.Items[masterItemName] is DataDashboardItem) {
                masterItem = (DataDashboardItem)dashboard.Items[masterItemName];
                DashboardItemInteractivityOptions options = masterItem.InteractivityOptionsBase as DashboardItemInteractivityOptions;
                // Only filter elements, range filters, and items with drill-down or master
                // filtering enabled can affect other items; for any other item the list stays
                // empty.
                if(masterItem is FilterElementDashboardItem || masterItem is RangeFilterDashboardItem || (options != null && (options.IsDrillDownEnabled || options.MasterFilterMode != DashboardItemMasterFilterMode.Off))) {
                    var items = new List<DataDashboardItem>(dashboard.Items.Where(item => item is DataDashboardItem).Cast<DataDashboardItem>());
                    IEnumerable<DataDashboardItem> targetItems = null;
                    if(masterItem.Group != null) {
                        // A master inside a master-filter group reaches other items that don't
                        // ignore master filters and are ungrouped or in its own group, plus
                        // members of other groups whose group doesn't ignore master filters.
                        if(masterItem.Group.InteractivityOptions.IsMasterFilter) {
                            targetItems = items.Where(item => item != masterItem && ((!item.InteractivityOptionsBase.IgnoreMasterFilters && (item.Group == null || item.Group == masterItem.Group)) ||
                                (item.Group != null && item.Group != masterItem.Group && !item.Group.InteractivityOptions.IgnoreMasterFilters)));
                        } else {
                            // In any other group, the group contains the filter, so only its own
                            // members are affected.
                            targetItems = items.Where(item => item != masterItem && item.Group == masterItem.Group);
                        }
                    } else {
                        // An ungrouped master reaches items that don't ignore master filters,
                        // unless they sit in a group that ignores them.
                        targetItems = items.Where(item => item != masterItem && !item.InteractivityOptionsBase.IgnoreMasterFilters && (item.Group == null ||
                            (item.Group != null && !item.Group.InteractivityOptions.IgnoreMasterFilters)));
                    }
                    targets.AddRange(targetItems.Select(item => item.ComponentName));
                }
            }
            // The loop runs backwards so removals don't shift entries not yet visited; names the
            // provider can't resolve are dropped.
            for(int i = targets.Count - 1; i >= 0; i--) {
                string masterName = targets[i];
                if(itemProvider.GetItem(masterName) == null)
                    targets.Remove(masterName);
            }
            masterToItemGraph.Add(masterItemName, targets);
        }

        /// <summary>
        /// Returns true when masterItemName's selection should filter itemName; hasOrder is true
        /// when itemName comes after masterItemName in dashboard.Items. A selected master applies
        /// unless the item also has a selection and comes first. An unselected master applies only
        /// if the item has no selection and comes later. Example: with order [A, B], master A
        /// selected and item B selected, hasOrder is true, so the result is true.
        /// </summary>
        bool MasterItemHasSelection(string itemName, string masterItemName) {
            var dashboardItemsOrder = dashboard.Items.Select(i => i.ComponentName).ToList();
            Func<List<string>, bool> hasOrder = itemNames => itemNames.IndexOf(itemName) > itemNames.IndexOf(masterItemName);
            return
                itemProvider.GetMasterItem(masterItemName).HasSelection ?
                    !itemProvider.GetItem(itemName).HasSelection || hasOrder(dashboardItemsOrder) :
                    !itemProvider.GetItem(itemName).HasSelection && hasOrder(dashboardItemsOrder);
        }

        void OnItemChanged(object sender, ViewModelChangeEventArgs e) {
            // Restarting the timer on each change means a burst of non-forced changes less than
            // 350 ms apart produces a single OnLoadData, on the tick after the last change.
            timer.Stop();
            if(ItemToMaster == null)
                ItemToMaster = new Dictionary<string, IList<string>>();
            if(e.SelectMasterFilterItem) 
                InvalidateItem(e.ItemName);
            if(e.SelectAffectedItems)
                InvalidateAffectedItems(e.ItemName);

            RaiseItemChanged(sender);

            if(e.ForceUpdate)
                RaiseLoadData();
            else
                timer.Start();
        }

        /// <summary>
        /// The first call in a batch fixes the item's master list; later calls keep that list and
        /// only mark the item unloaded again. A null argument becomes an empty list.
        /// </summary>
        void InvalidateItem(string itemName, IList<string> masterItemNames = null) {
            itemProvider.GetItem(itemName).IsLoaded = false;
            if(!ItemToMaster.ContainsKey(itemName))
                ItemToMaster[itemName] = masterItemNames ?? new List<string>();
        }

        void InvalidateAffectedItems(string masterItemName)
        {
            foreach (var item in masterToItemGraph[masterItemName])
            {
                // Keeps the changed master itself, plus any of the item's masters that the changed
                // master in turn affects. Those whose selection doesn't apply, per
                // MasterItemHasSelection, are then dropped.
                var masterItems = itemToMasterGraph[item];
                var itemMasterItems =
                    masterItems.Where(
                        itemMasterItem => masterItemName == itemMasterItem || masterToItemGraph[masterItemName].Contains(itemMasterItem)).ToList();
                for (var i = itemMasterItems.Count - 1; i >= 0; i--)
                    if (!MasterItemHasSelection(item, itemMasterItems[i]))
                        itemMasterItems.Remove(itemMasterItems[i]);
                InvalidateItem(item, itemMasterItems);
            }
        }

        public void ForceInvalidateItem(string itemName)
        {
            InvalidateItem(itemName);
            InvalidateAffectedItems(itemName);
        }

        public virtual void LoadData(DashboardErrorViewModel dashboardError) {
            // With nothing pending there is no load, and first-load state handling waits for a
            // later call.
            if(ItemToMaster.Count == 0)  return;
            if(isFirstLoad) {
                var states = itemProvider.GetItems().Select(i => itemProvider.GetItem(i).ItemState).Where(s => s != null && !s.IsEmpty()).ToList();

                var eventArgs = new SetInitialDashboardStateWpfEventArgs(dashboard);
                DashboardState initialState = null;
                if(states.Count > 0) {
                    initialState = new DashboardState {
                        Items = states
                    };
                    eventArgs.InitialState = initialState;
                }
                itemProvider.RaiseInitialState(eventArgs);
                // States are applied only when a handler set a non-null state that differs from
                // the collected one.
                if(eventArgs.InitialState != null && !eventArgs.InitialState.IsEquals(initialState)) {
                    foreach(DashboardItemState state in eventArgs.InitialState.Items) {
                        itemProvider.SetItemState(state);
                    }
                }
                isFirstLoad = false;
            }
            // The batch is detached before loading, so changes raised during the load start a new
            // batch.
            var itemToMaster = ItemToMaster;
            ItemToMaster = new Dictionary<string, IList<string>>();
            var graph = new Dictionary<string, List<DashboardItemState>>();
            foreach(var itemName in itemToMaster.Keys) {
                var items = itemToMasterGraph[itemName];
                // Items whose masters all have empty state still load through itemToMaster, but
                // they get no entry in graph.
                var states = items.Select(m => itemProvider.GetMasterItem(m).ItemState).Where(s => !s.IsEmpty()).ToList();
                if(states.Count > 0) 
                    graph.Add(itemName, states);
            }

            LoadData(itemToMaster, graph, dashboardError);
        }

        internal List<DashboardItemState> GetMasterItemsState(string itemName) {
            return itemToMasterGraph[itemName].Select(m => itemProvider.GetMasterItem(m).ItemState).ToList();
        }

        void RaiseItemChanged(object sender) {
            if(OnChanged != null)
                OnChanged(sender, EventArgs.Empty);
        }

        void RaiseLoadData() {
            if(OnLoadData != null)
                OnLoadData(this, EventArgs.Empty);
        }

        void OnTimerTick(object sender, EventArgs e) {
            timer.Stop();
            RaiseLoadData();
        }
    }
}
