// Stand-in for the Bootstrap library's icon helper that 053's tree view calls on a control (written from that caller; compiled into 053).
namespace DevExpress.Web.Bootstrap {
    using System.Web.UI.WebControls;
    using DevExpress.Web.Bootstrap.Internal;

    /// <summary>The icon helper called on the control itself (control.PrepareIconControl(...)); forwards to BootstrapRenderUtils.</summary>
    public static class BootstrapIconRenderExtensions {
        public static void PrepareIconControl(this WebControl control, string iconCssClass, bool isAccessibilityEnabled = false) {
            BootstrapRenderUtils.PrepareIconControl(control, iconCssClass, isAccessibilityEnabled);
        }
    }
}
