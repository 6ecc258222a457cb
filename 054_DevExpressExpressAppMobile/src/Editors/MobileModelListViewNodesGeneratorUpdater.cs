/*
 * Adjusts list view column nodes after the columns node generator has built them. Each column
 * bound to a member whose member info is not persistent gets sort index -1 and sort order None.
 */
using DevExpress.Data;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;
using DevExpress.ExpressApp.Model.NodeGenerators;
namespace DevExpress.ExpressApp.Mobile.Editors {
    class MobileModelListViewNodesGeneratorUpdater : ModelNodesGeneratorUpdater<ModelListViewColumnsNodesGenerator> {
        public override void UpdateNode(ModelNode node) {
            // A node that is not an IModelColumns arrives as null and is skipped. Columns with no
            // model member or no member info keep their sort settings.
            UpdateNode(node as IModelColumns);
        }
        public void UpdateNode(IModelColumns columns) {
            if (columns != null) {
                foreach (IModelColumn modelListViewColumn in columns) {
                    if (modelListViewColumn.ModelMember != null && modelListViewColumn.ModelMember.MemberInfo != null && !modelListViewColumn.ModelMember.MemberInfo.IsPersistent) {
                        modelListViewColumn.SortIndex = -1;
                        modelListViewColumn.SortOrder = ColumnSortOrder.None;
                    }
                }
            }
        }
    }
}
