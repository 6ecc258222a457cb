/*
 * Decides whether a layout group may be collapsible, and so whether its IsCollapsible property is
 * shown. A group qualifies only when its parent is not a tabbed group and holds more than one
 * non-tab child. Each ancestor above that parent, up to the detail view, must not be a tabbed
 * group and must hold one child or one non-tab child. The collapsed-visibility calculator reuses
 * CanCollapseLayoutGroup.
 */
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.Model.Core;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    class ModelLayoutGroupVisibilityCalculator : IModelIsVisible {
        public bool CanCollapseLayoutGroup(IModelLayoutGroup node) {
            if (node.Parent == null)
                return false;

            if (node.Parent is IModelTabbedGroup)
                return false;
            return canCollapsibleByParent((ModelNode)node.Parent);
        }

        /// <summary>
        /// A node that is not a layout group hides IsCollapsible. Every other property stays
        /// visible.
        /// </summary>
        public virtual bool IsVisible(IModelNode node, string propertyName) {
            if(propertyName == "IsCollapsible") {
                IModelLayoutGroup groupNode = node as IModelLayoutGroup;
                if(groupNode == null)
                    return false;
                return CanCollapseLayoutGroup(groupNode);
            }
            return true;
        }
        /// <summary>
        /// Example: take a parent with two non-tab children that sits alone in a group directly
        /// under the detail view. The result is true, and the loop stops at the detail view. If
        /// that outer group held two non-tab children instead, the result would be false. Without a
        /// detail view ancestor, the loop runs until the parent is null.
        /// </summary>
        private bool canCollapsibleByParent(ModelNode parent) {
            if(parent == null)
                return false;
            bool result = NodesCountWithoutTabs(parent) > 1;
            if (result)
                parent = parent.Parent;
            while (result && parent != null && !(parent is IModelDetailView)) {
                if (parent is IModelTabbedGroup)
                    result = false;
                else
                    result = parent.NodeCount == 1 || NodesCountWithoutTabs(parent) == 1;
                parent = parent.Parent;
            }
            return result;
        }
        /// <summary>
        /// Counts direct children that are not tabbed groups.
        /// </summary>
        private int NodesCountWithoutTabs(ModelNode node) {
            int result = 0;
            for (int i = 0; i < node.NodeCount; i++) {
                IModelNode currentNode = node[i];
                if (!(currentNode is IModelTabbedGroup)) {
                    result++;
                }
            }
            return result;
        }
    }
}
