/*
 * Model node contract for a navigation item that opens a dashboard chosen by title. It combines
 * the standard navigation and choice-action item contracts with that title.
 */
using System.ComponentModel;
using DevExpress.ExpressApp.Model;
using DevExpress.ExpressApp.SystemModule;

namespace DevExpress.ExpressApp.Dashboards {
    public interface IModelDashboardNavigationItem : DevExpress.ExpressApp.SystemModule.IModelNavigationItem,
        DevExpress.ExpressApp.Model.IModelBaseChoiceActionItem, DevExpress.ExpressApp.Model.IModelNode, DevExpress.ExpressApp.Model.IModelToolTip, DevExpress.ExpressApp.Model.IModelChoiceActionItemChildItemsDisplayStyle {
        [Category("Data")]
        [Description("Specifies the title of dashboard associated with the current navigation item.")]
        string DashboardTitle { get; set; }
        /// <summary>
        /// Hidden from the model editor's property grid, like `View` below.
        /// </summary>
        [Browsable(false)]
        string ObjectKey { get; set; }
        [Browsable(false)]
        IModelView View { get; set; }
    }
}
