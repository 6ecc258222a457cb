/*
 * Helps render Bootstrap form layouts: it splits a collection's visible items into rows and picks
 * the control type that renders each item. CreateRenderMatrix walks the visible items in order and
 * decides for each one whether it starts a new row. CreateLayoutControl maps an item to a
 * Bootstrap control by the interface the item implements.
 */
using System.Collections.Generic;
using System.Web.UI;

namespace DevExpress.Web.Bootstrap {
    public static class BootstrapFormLayoutRenderHelper {
        delegate PropertyType GetPropertyValueDelegate<ItemType, PropertyType>(ItemType item);

        #region CreateRenderMatrix
        /// <summary>
        /// A new row starts at the first item, wherever BeginRow is set, and wherever exactly one
        /// of the current and previous items is a group. For example, A, B, G1, G2, C gives [A,B],
        /// [G1,G2], [C]: consecutive groups share a row, but an item next to a group never does. An
        /// empty collection gives an empty matrix.
        /// </summary>
        public static List<List<LayoutItemBase>> CreateRenderMatrix(LayoutItemCollection items) {
            List<List<LayoutItemBase>> matrix = new List<List<LayoutItemBase>>();
            List<LayoutItemBase> currentRenderedRow = null;
            LayoutItemBase prevRenderItem = null;
            for(int itemIndex = 0; itemIndex < items.GetVisibleItemCount(); itemIndex++) {
                LayoutItemBase item = items.GetVisibleItemOrGroup(itemIndex);
                bool beginNewRow = (item is Internal.IBootstrapLayoutItemBase) && ((Internal.IBootstrapLayoutItemBase)item).BeginRow;
                // XOR-like test: true when a group meets a plain item in either order, false when
                // both or neither are groups.
                beginNewRow = beginNewRow || (item is LayoutGroupBase || prevRenderItem is LayoutGroupBase) && !(item is LayoutGroupBase && prevRenderItem is LayoutGroupBase);
                if(currentRenderedRow == null || beginNewRow) {
                    currentRenderedRow = new List<LayoutItemBase>();
                    matrix.Add(currentRenderedRow);
                }
                currentRenderedRow.Add(item);
                prevRenderItem = item;
            }
            return matrix;
        }
        #endregion
        /// <summary>
        /// The interfaces are checked in this order and the first match wins. The as casts yield
        /// null when an item implements the interface but is not the matching concrete class. Items
        /// matching none of them return null.
        /// </summary>
        public static BootstrapLayoutItemControlBase CreateLayoutControl(LayoutItemBase item) {
            if(item is Internal.IBootstrapTabbedLayoutGroup) return new BootstrapTabbedLayoutGroupControl(item as TabbedLayoutGroup);
            if(item is Internal.IBootstrapLayoutGroup) return new BootstrapLayoutGroupControl(item as LayoutGroup);
            if(item is Internal.IBootstrapLayoutItem) return new BootstrapFlowLayoutItemControl(item as LayoutItem);
            return null; 
        }
    }
}
