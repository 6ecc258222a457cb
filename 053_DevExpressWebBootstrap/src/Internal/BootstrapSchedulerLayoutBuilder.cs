/*
 * Builds the Bootstrap scheduler's outer layout as a tree of divs and placeholders and routes
 * content into named areas. The base builder's Create* overrides fill the properties that have
 * private setters. CreateRootElement must run before the others because they all add to MainDiv.
 * Each AddContentTo* method appends into its stored area and fails with a null reference if called
 * before that area exists. PrepareHierarchy then copies the scheduler's attributes, tabindex,
 * visibility and Bootstrap panel classes onto the root and the toolbar.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.Internal;
using System.Web.UI;
using System.Web.UI.WebControls;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerLayoutBuilder : SchedulerLayoutBuilder {
        protected BootstrapScheduler Scheduler { get { return (BootstrapScheduler)base.Scheduler; } }
        public BootstrapSchedulerLayoutBuilder(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        protected WebControl MainDiv { get; private set; }
        protected WebControl MainAreaDiv { get; private set; }
        protected WebControl ToolbarAreaDiv { get; private set; }
        protected WebControl ResourceNavigatorAreaDiv { get; private set; }
        protected WebControl StatusInfoManagerAreaDiv { get; private set; }
        protected WebControl ViewNavigatorAreaDiv { get; private set; }
        protected WebControl ViewSelectorAreaDiv { get; private set; }
        protected WebControl ViewVisibleIntervalAreaDiv { get; private set; }

        public override WebControl GetRootElement() { return MainDiv; }
        public override void AddContentToMainArea(Control control) { MainAreaDiv.Controls.Add(control); }
        public override void AddContentToResourceNavigatorArea(Control control) { ResourceNavigatorAreaDiv.Controls.Add(control); }
        public override void AddContentToStatusInfoManagerArea(Control control) { StatusInfoManagerAreaDiv.Controls.Add(control); }
        public override void AddContentToViewNavigatorArea(Control control) { ViewNavigatorAreaDiv.Controls.Add(control); }
        public override void AddContentToViewSelectorArea(Control control) { ViewSelectorAreaDiv.Controls.Add(control); }
        public override void AddContentToViewVisibleIntervalArea(Control control) { ViewVisibleIntervalAreaDiv.Controls.Add(control); }
        public override void PrepareHierarchy() {
            RenderUtils.AssignAttributes(Scheduler, MainDiv);
            // The tabindex comes from the scheduler's TabIndex, with -1 passed to the helper as
            // its default value.
            RenderUtils.SetAttribute(MainDiv, "tabindex", Scheduler.TabIndex, -1);
            RenderUtils.SetVisibility(MainDiv, Scheduler.IsClientVisible(), true);

            // The root renders as a default Bootstrap panel and then receives the scheduler's
            // control CSS class.
            BootstrapRenderUtils.SetRenderElement(MainDiv, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);
            RenderUtils.AppendDefaultDXClassName(MainDiv, Scheduler.CssClasses.GetControlCssClassForRender());

            // The toolbar gets two render elements, a panel body and then a default panel, before
            // its own toolbar class is appended.
            BootstrapRenderUtils.SetRenderElement(ToolbarAreaDiv, BootstrapRenderElement.PanelBody);
            BootstrapRenderUtils.SetRenderElement(ToolbarAreaDiv, BootstrapRenderElement.Panel, BootstrapRenderOption.Default, false);
            RenderUtils.AppendDefaultDXClassName(ToolbarAreaDiv, Scheduler.CssClasses.GetToolbarCssClassForRender());
        }

        protected override void CreateMainArea() {
            MainAreaDiv = RenderUtils.CreateDiv();
            MainDiv.Controls.Add(MainAreaDiv);
        }
        protected override void CreateResourceNavigatorArea() {
            // The resource navigator, the status manager and the three toolbar areas are
            // ControlPlaceholder instances; only the root, the main area and the toolbar are
            // created as divs.
            ResourceNavigatorAreaDiv = new ControlPlaceholder();
            MainDiv.Controls.Add(ResourceNavigatorAreaDiv);
        }
        protected override void CreateRootElement() { MainDiv = RenderUtils.CreateDiv(); }
        protected override void CreateStatusInfoManagerArea() {
            StatusInfoManagerAreaDiv = new ControlPlaceholder();
            MainDiv.Controls.Add(StatusInfoManagerAreaDiv);
        }
        protected override void CreateStatusInformationArea() {
            // Status information is added straight to MainDiv without being stored, so nothing can
            // be appended to it later through this builder.
            MainDiv.Controls.Add(new BootstrapSchedulerStatusInfo(Scheduler));
        }
        protected override void CreateToolbarArea() {
            ToolbarAreaDiv = RenderUtils.CreateDiv();
            MainDiv.Controls.Add(ToolbarAreaDiv);

            ViewNavigatorAreaDiv = new ControlPlaceholder();
            ViewSelectorAreaDiv = new ControlPlaceholder();
            ViewVisibleIntervalAreaDiv = new ControlPlaceholder();

            // The order of the children sets the toolbar order: navigator, then visible interval,
            // then view selector.
            ToolbarAreaDiv.Controls.Add(ViewNavigatorAreaDiv);
            ToolbarAreaDiv.Controls.Add(ViewVisibleIntervalAreaDiv);
            ToolbarAreaDiv.Controls.Add(ViewSelectorAreaDiv);
        }
        /// <summary>
        /// This layout has no separator area. HasSeparatorArea reports false and the add and create
        /// overrides do nothing, so any separator content is dropped.
        /// </summary>
        public override bool HasSeparatorArea() { return false; }
        public override void AddContentToSeparatorArea(Control control) { }
        protected override void CreateSeparatorArea() { }

        /// <summary>
        /// An empty subclass used only as a container for area content.
        /// </summary>
        class ControlPlaceholder : ASPxInternalWebControl { public ControlPlaceholder() { } }
    }
}
