/*
 * Generates the default row layout of a list view as one item for its first visible column. The
 * item is bound to that column and shown without a caption. Nothing is added when there are no
 * visible columns or the first one has an empty property name.
 */
using System.Collections.Generic;
using DevExpress.ExpressApp.Mobile.SystemModule;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    public class ModelListViewRowLayoutNodesGenerator : ModelNodesGeneratorBase {
        protected override void GenerateNodesCore(ModelNode node) {
            // The node being filled must be a direct child of a list view, or this cast throws.
            IModelListView parent = (IModelListView)node.Parent;
            string propertyName = null;
            IList<IModelColumn> visibleColumns = parent.Columns.GetVisibleColumns();
            if (visibleColumns.Count > 0) {
                propertyName = visibleColumns[0].PropertyName;
            }
            if(!string.IsNullOrEmpty(propertyName)) {
                // The new item's id is the column's property name.
                IModelRowLayoutItem mainElement = node.AddNode<IModelRowLayoutItem>(propertyName);
                mainElement.Column = visibleColumns[0];
                mainElement.ShowCaption = false;
            }
        }
    }
}
