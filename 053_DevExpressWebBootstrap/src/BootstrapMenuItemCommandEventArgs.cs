/*
 * Menu item command event data that narrows Item to BootstrapMenuItem by casting the base Item.
 * The constructor accepts only a BootstrapMenuItem, which is what keeps that cast valid.
 */
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap {
    public class BootstrapMenuItemCommandEventArgs : MenuItemCommandEventArgs { 
       public BootstrapMenuItemCommandEventArgs(BootstrapMenuItem item, object commandSource, CommandEventArgs originalArgs) : base(item, commandSource, originalArgs) { }
       public new BootstrapMenuItem Item {
            get { return (BootstrapMenuItem)base.Item; }
        }
    }
}
