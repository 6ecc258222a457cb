/*
 * Callback panel CSS class settings that add nothing to the base class.
 */
using DevExpress.Web;

namespace DevExpress.Web.Bootstrap
{
    public class BootstrapCallbackPanelCssClasses : BootstrapCssClasses
    {
        public BootstrapCallbackPanelCssClasses(ASPxWebControl control) : base(control) { }
    }
}
