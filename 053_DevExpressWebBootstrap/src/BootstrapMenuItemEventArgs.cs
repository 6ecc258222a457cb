/*
 * Menu item event data that exposes Item as BootstrapMenuItem by casting the item given to the
 * constructor.
 */
namespace DevExpress.Web.Bootstrap {
    public class BootstrapMenuItemEventArgs : MenuItemEventArgs {
       public BootstrapMenuItemEventArgs(BootstrapMenuItem item) : base(item) { }
       public new BootstrapMenuItem Item {
            get { return (BootstrapMenuItem)base.Item; }
        }
    }
}
