/*
 * Decides whether a layout group's IsCollapsed property is shown in the model. Only a mobile group
 * marked collapsible, and placed where the layout rules allow collapsing, exposes it.
 */
using DevExpress.ExpressApp.Model;

namespace DevExpress.ExpressApp.Mobile.SystemModule {
    class ModelLayoutGroupCollapsedVisibilityCalculator : IModelIsVisible {

        /// <summary>
        /// Other properties, and nodes that are not collapsible mobile groups, stay visible. When
        /// IsCollapsible is false, the property is hidden without checking the layout rules.
        /// </summary>
        public virtual bool IsVisible(IModelNode node, string propertyName) {
            bool result = true;
            if(propertyName == "IsCollapsed") {
                IModelLayoutCollapsibleGroupMobile collapsibleGroup = node as IModelLayoutCollapsibleGroupMobile;
                if(collapsibleGroup != null) {
                    result = collapsibleGroup.IsCollapsible;
                    if(result) {
                        result = new ModelLayoutGroupVisibilityCalculator().CanCollapseLayoutGroup((IModelLayoutGroup)node);
                    }
                }
            }
            return result;
        }
    }
}
