/*
 * Contract for a dashboard item that takes part in interactivity. It carries loading and loaded
 * flags, selection status, item state, and both regular and complete item data, and it raises
 * Changed and OnLoaded events. Members let callers set both data sets together, update from an
 * item model, load data from master item states, and turn a data result into an item state. Assign
 * reports a bool, while AssignClientState returns nothing. GetMasterFilterValues returns dimension
 * filter values.
 */
namespace DevExpress.DashboardWpf.Internal {
    using System;
    using System.Collections.Generic;
    using DevExpress.DashboardCommon;
    using DevExpress.DashboardCommon.Native;
    using DevExpress.DashboardCommon.Native.DashboardRestfulService;
    using DevExpress.DashboardCommon.Printing;
    using DevExpress.Mvvm;

    public interface IDashboardInteractivityItem {
        string DashboardItemName { get; }
        bool IsLoaded { get; set; }
        bool IsLoading { get; set; }
        bool HasSelection { get; }
        bool IsCompleteDataNeeded { get; }
        DashboardItemState ItemState { get; set; }
        DashboardItemDataInfo ItemData { get; }
        DashboardItemDataInfo CompleteItemData { get; }
        event EventHandler<ViewModelChangeEventArgs> Changed;
        event EventHandler OnLoaded;
        void SetItemData(DashboardItemDataInfo itemData, DashboardItemDataInfo completeItemData);
        void Update(XpfItemModel itemModel);
        void LoadData(List<DashboardItemState> masterItemStates);
        bool Assign(IDashboardInteractivityItem item);
        void AssignClientState(IDashboardInteractivityItem item);
        DashboardItemState OnLoadData(DashboardItemDataInfo result);
        IList<DimensionFilterValues> GetMasterFilterValues();
    }
}
