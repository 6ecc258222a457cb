/*
 * Adapts the scheduler's view container to Bootstrap markup. It gives the content table CSS
 * classes taken from the active view type, positions the content relatively, and supplies
 * Bootstrap more-buttons. Hierarchy creation runs the base logic first. Then, in design mode and
 * outside the Agenda view, it appends a row holding the localized no-views message. The time
 * marker is built in two passes: CreateTimeMarker adds two divs to the parent, and
 * PrepareTimeMarker later styles them from a styles helper for the active view and hides them in
 * design mode.
 */
using DevExpress.Web.Internal;
using System;
using System.Text;
using System.Web.UI.WebControls;
using System.Web.UI;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Localization;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerContainerControl : ASPxSchedulerContainerControl {
        public BootstrapSchedulerContainerControl(BootstrapScheduler scheduler)
            : base(scheduler) { }
        /// <summary>
        /// The cast holds because the constructor only accepts a BootstrapScheduler.
        /// </summary>
        public new BootstrapScheduler Owner { get { return (BootstrapScheduler)base.Owner; } }
        protected BootstrapScheduler Scheduler { get { return Owner; } }
        protected WebControl TimeMarkerElement { get; private set; }

        protected override string GetContentTableCssClassName() {
            // A view type whose name is Day gives "dxbs-sc-viewcontainer dxbs-day-view", because
            // ToLower makes the view part lowercase whatever the enum casing is.
            return "dxbs-sc-viewcontainer dxbs-" + Owner.ActiveView.Type.ToString().ToLower() + "-view";
        }
        protected override void PrepareContentControl() {
            // This only sets relative positioning, so absolutely positioned descendants are placed
            // against the content control rather than an outer element.
            BootstrapRenderUtils.SetPosition(this.ContentControl, BootstrapPosition.Relative);
        }
        protected internal override void CreateContainerControlHierarchyCore(Control parent) {
            base.CreateContainerControlHierarchyCore(parent);
            // The design-time message table is skipped for the Agenda view; every other view type
            // gets it while in design mode.
            if(Owner.DesignMode && (Owner.ActiveViewType != DevExpress.XtraScheduler.SchedulerViewType.Agenda)) {
                CreateDesignTimeTable(parent);
            }
        }
        protected void CreateDesignTimeTable(Control parent) {
            Table table = Renderer.WebTable;
            // The renderer's table is reused only when it exists and is attached to a parent.
            // Otherwise a new Bootstrap-styled table is created and added, so the message row
            // always lands in a table that is in the tree.
            if(table == null || table.Parent == null) {
                table = RenderUtils.CreateTable();
                BootstrapRenderUtils.SetRenderElement(table, BootstrapRenderElement.Table);
                parent.Controls.Add(table);
            }
            // One row with one cell holds the localized message as a literal.
            InternalTableRow row = new InternalTableRow();
            table.Rows.Add(row);
            TableCell cell = RenderUtils.CreateTableCell();
            string panelContent = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.NoViewsDefinedMessage);
            cell.Controls.Add(RenderUtils.CreateLiteralControl(panelContent));
            row.Cells.Add(cell);
        }

        protected override WebControl CreateDayViewMoreButtonControl(DevExpress.Web.ASPxScheduler.DayView dayView) { return new BootstrapSchedulerDayViewMoreButtonsControl(Scheduler, dayView); }
        protected override WebControl CreateMoreButtonControl() { return new BootstrapSchedulerMoreButtonControl(Scheduler); }
        /// <summary>
        /// Two divs are created: timeMarkerImg, kept in TimeMarkerElement, and timeMarkerDiv, kept
        /// in the inherited TimeMarkerDiv. Both are appended to the same parent in that order and
        /// are styled later by PrepareTimeMarker.
        /// </summary>
        protected override void CreateTimeMarker(Control parent) {
            TimeMarkerElement = RenderUtils.CreateDiv();
            TimeMarkerElement.ID = "timeMarkerImg";
            parent.Controls.Add(TimeMarkerElement);
            TimeMarkerDiv = RenderUtils.CreateDiv();
            TimeMarkerDiv.ID = "timeMarkerDiv";
            parent.Controls.Add(TimeMarkerDiv);
        }
        protected override void PrepareTimeMarker() {
            // The concrete type of this helper decides whether the marker element gets a style.
            StylesHelper helper = StylesHelper.Create(Owner.ActiveView, Owner.ViewInfo, Owner.Styles);
            if(TimeMarkerElement != null) {
                // Only a day-view styles helper gives TimeMarkerElement its success background and
                // marker style. With other helpers the element stays unstyled but is still hidden
                // in design mode.
                DayViewStylesHelper dayHelper = helper as DayViewStylesHelper;
                if(dayHelper != null) {
                    BootstrapRenderUtils.SetRenderElement(TimeMarkerElement, BootstrapRenderElement.Background, BootstrapRenderOption.Success, false);
                    dayHelper.GetTimeMarkerStyle().AssignToControl(TimeMarkerElement);
                }
                if(Owner.DesignMode) {
                    TimeMarkerElement.Visible = false;
                }
            }
            // Unlike the marker element, the line div gets the success background and the line
            // style for any view type.
            if(TimeMarkerDiv != null) {
                BootstrapRenderUtils.SetRenderElement(TimeMarkerDiv, BootstrapRenderElement.Background, BootstrapRenderOption.Success, false);
                helper.GetTimeMarkerLineStyle().AssignToControl(TimeMarkerDiv);
                if(Owner.DesignMode) {
                    TimeMarkerDiv.Visible = false;
                }
            }
        }
    }
}
