/*
 * Bootstrap more-button for the scheduler. The button is an anchor styled as a Bootstrap link
 * button with a no-op href, and the container div gets the id moreButton and the active view's
 * more-button style.
 */
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Utils;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerMoreButtonControl : ASPxSchedulerMoreButtonControl {
        public BootstrapSchedulerMoreButtonControl(BootstrapScheduler schedulerControl)
            : base(schedulerControl) { }
        protected override WebControl CreateButtonControl() {
            var wc = RenderUtils.CreateWebControl(HtmlTextWriterTag.A);
            BootstrapRenderUtils.SetRenderElement(wc, BootstrapRenderElement.Button, BootstrapRenderOption.Link, false);
            // "javascript:;" keeps the anchor clickable without navigating anywhere.
            RenderUtils.SetStringAttribute(wc, "href", "javascript:;");
            return wc;
        }
        protected override void PrepareControlHierarchy() {
            MainDiv.ID = "moreButton";
            // The style comes from a helper built for the active view and its view info.
            StylesHelper viewStyleHelper = StylesHelper.Create(SchedulerControl.ActiveView, SchedulerControl.ViewInfo, SchedulerControl.Styles);
            AppearanceStyle mainStyle = viewStyleHelper.GetMoreButtonStyle();
            mainStyle.AssignToControl(MainDiv);
        }
    }
}
