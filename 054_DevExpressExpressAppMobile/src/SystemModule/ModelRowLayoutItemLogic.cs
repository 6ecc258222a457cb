/*
 * Supplies computed property values for row layout items in the application model. Horizontal and
 * vertical alignment come from a parent layout group. The list of columns an item may bind to is
 * the enclosing list view's columns, minus every column already used in that view's row layout. A
 * column counts as used through an explicit Column binding or through a matching id. That list is
 * filtered lazily.
 */
using System.Collections;
using System.Collections.Generic;
using DevExpress.ExpressApp.Editors;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Utils;
using DevExpress.ExpressApp.DC;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    [DomainLogic(typeof(IModelRowLayoutItem))]
    public static class ModelRowLayoutItemLogic {
        /// <summary>
        /// Returns Default unless the parent is a layout group with an alignment other than
        /// Default. The vertical version below follows the same rule.
        /// </summary>
        public static StaticHorizontalAlign Get_HorizontalAlign(IModelRowLayoutItem elementModel) {
            StaticHorizontalAlign result = StaticHorizontalAlign.Default;
            if (elementModel.Parent is IModelLayoutGroup) {
                StaticHorizontalAlign align = ((IModelLayoutGroup)elementModel.Parent).HorizontalAlign;
                if (align != StaticHorizontalAlign.Default) {
                    result = align;
                }
            }
            return result;
        }
        public static StaticVerticalAlign Get_VerticalAlign(IModelRowLayoutItem elementModel) {
            StaticVerticalAlign result = StaticVerticalAlign.Default;
            if (elementModel.Parent is IModelLayoutGroup) {
                StaticVerticalAlign align = ((IModelLayoutGroup)elementModel.Parent).VerticalAlign;
                if (align != StaticVerticalAlign.Default) {
                    result = align;
                }
            }
            return result;
        }
        /// <summary>
        /// Returns null when the item has no list view ancestor. Otherwise the filtered columns go
        /// to a lazy list together with the full Columns collection.
        /// </summary>
        public static IModelList<IModelColumn> Get_Columns(IModelRowLayoutItem elementModel) {
            IModelListView parentListView = FindListView(elementModel);
            LazyCalculatedModelNodeList<IModelColumn> result = null;
            if (parentListView != null) {
                result = new LazyCalculatedModelNodeList<IModelColumn>(GetFilteredColumns(parentListView), parentListView.Columns);
            }
            return result;
        }

        /// <summary>
        /// As an iterator, this runs only when enumerated, so it reflects the row layout at that
        /// moment. Example: with columns A, B and C, where A is bound in the row layout, it yields
        /// B and C.
        /// </summary>
        static IEnumerable<IModelColumn> GetFilteredColumns(IModelListView view) {
            IEnumerable<IModelColumn> usedColumns = GetAllUsedColumns(((IModelListViewMobile)view).RowLayout, view);
            
            foreach (IModelColumn column in view.Columns) {
                if (usedColumns.Find(usedItem => (usedItem).Id == column.Id) == null) {
                    yield return column;
                }
            }
        }
        /// <summary>
        /// Walks up through every ancestor, not just the direct parent, and returns the nearest
        /// list view.
        /// </summary>
        static IModelListView FindListView(IModelRowLayoutItem elementModel) {
            for (IModelNode parent = elementModel.Parent; parent != null; parent = parent.Parent) {
                if (parent is IModelListView) {
                    return (IModelListView)parent;
                }
            }
            return null;
        }
        /// <summary>
        /// A row layout item uses its Column binding and falls back to the view column whose id
        /// equals the item's id. A plain layout view item uses only the id lookup. Items that match
        /// nothing yield nothing, and the same column may be yielded more than once.
        /// </summary>
        internal static IEnumerable<IModelColumn> GetAllUsedColumns(IEnumerable items, IModelListView view) {
            foreach (IModelLayoutItem item in ModelLayoutGroupLogic.GetLayoutItems<IModelLayoutItem>(items)) {
                if (item is IModelRowLayoutItem) {
                    IModelColumn column = ((IModelRowLayoutItem)item).Column;
                    if (column != null) {
                        yield return column;
                    }
                    else {
                        column = view.Columns[((IModelViewLayoutElement)item).Id];
                        if (column != null) {
                            yield return column;
                        }
                    }
                }
                else if (item is IModelLayoutViewItem) {
                    IModelColumn column = view.Columns[((IModelViewLayoutElement)item).Id];
                    if (column != null) {
                        yield return column;
                    }
                }
            }
        }
    }
}
