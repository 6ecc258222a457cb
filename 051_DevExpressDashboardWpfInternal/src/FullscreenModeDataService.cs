/*
 * Wraps another dashboard data service so that the layout holds only the pane of one named item.
 * This lets a single item fill the screen while reusing the wrapped service. Every other member
 * passes straight to the wrapped service with its arguments unchanged, so data, filters, printing
 * and export behave as they do for the full dashboard. Only GetLayout uses the stored item name.
 */
using DevExpress.DashboardCommon;
using DevExpress.DashboardCommon.Layout;
using DevExpress.DashboardCommon.Native;
using DevExpress.DashboardCommon.ViewModel;
using DevExpress.XtraPrinting;
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using NativeDashboardRestfulService = DevExpress.DashboardCommon.Native.DashboardRestfulService;

namespace DevExpress.DashboardWpf.Internal
{
    public class FullscreenModeDataService : NativeDashboardRestfulService.IXPFService
    {
        private readonly NativeDashboardRestfulService.IXPFService dataService;
        /// <summary>
        /// Name of the pane that GetLayout returns in place of the whole layout tree.
        /// </summary>
        private readonly string itemName;

        public Dashboard Dashboard
        {
            get { return dataService.Dashboard; }
        }

        public FullscreenModeDataService(NativeDashboardRestfulService.IXPFService dataService, string itemName)
        {
            this.dataService = dataService;
            this.itemName = itemName;
        }

        public void ReloadDataSource(string dataSourceName)
        {
            dataService.ReloadDataSource(dataSourceName);
        }

        /// <summary>
        /// Uses the itemName argument, which hides the field of the same name, so any item can
        /// still be queried.
        /// </summary>
        public NativeDashboardRestfulService.XpfItemModel GetItemModel(string itemName)
        {
            return dataService.GetItemModel(itemName);
        }

        public DashboardPane GetLayout()
        {
            // Returns null if no pane in the wrapped layout has the stored name.
            return GetItemPane(dataService.GetLayout());
        }

        /// <summary>
        /// Depth-first search in pre-order: the parent is checked before its children, and the
        /// first match is returned. A null parent is not allowed, though a null Panes list is
        /// treated as a leaf.
        /// </summary>
        private DashboardPane GetItemPane(DashboardPane parent)
        {
            if(parent.Name == itemName)
                return parent;
            if (parent.Panes != null)
            {
                foreach (var pane in parent.Panes)
                {
                    var item = GetItemPane(pane);
                    if(item != null)
                        return item;
                }
            }
            return null;
        }

        public NativeDashboardRestfulService.DashboardItemDataInfo GetDashboardItemData(NativeDashboardRestfulService.XpfItemState state)
        {
            return dataService.GetDashboardItemData(state);
        }

        public DashboardUnderlyingDataSet GetUnderlyingData(NativeDashboardRestfulService.XpfItemState state, IList columnValues, IList rowValues, IList untypedColumnNames)
        {
            return dataService.GetUnderlyingData(state, columnValues, rowValues, untypedColumnNames);
        }

        public NativeDashboardRestfulService.DashboardItemDataInfo GetGridData(NativeDashboardRestfulService.XpfItemState state)
        {
            return dataService.GetGridData(state);
        }

        public NativeDashboardRestfulService.DashboardItemDataInfo GetFilterInfo(NativeDashboardRestfulService.XpfItemState state)
        {
            return dataService.GetFilterInfo(state);
        }

        /// <summary>
        /// Prints the item passed in, not the stored full-screen item.
        /// </summary>
        public IPrintable GetPrintableComponent(string dashboardItemName, DashboardState state)
        {
            return dataService.GetPrintableComponent(dashboardItemName, state);
        }

        public IEnumerable<ParameterValueViewModel> GetParameterValues(string dataSourceId, Type parameterType, DynamicListLookUpSettings lookUpSettings)
        {
            return dataService.GetParameterValues(dataSourceId, parameterType, lookUpSettings);
        }

        /// <summary>
        /// Exports using the itemName argument rather than the stored name.
        /// </summary>
        public void PerformExport(Stream stream, string itemName, DashboardExportFormat format, DashboardExportMode exportMode, IDashboardExportOptions options, IEnumerable<DashboardItemState> itemStates, int width, int height)
        {
            dataService.PerformExport(stream, itemName, format, exportMode, options, itemStates, width, height);
        }
    }
}
