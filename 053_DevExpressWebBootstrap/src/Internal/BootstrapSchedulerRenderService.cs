/*
 * Implements the scheduler's rendering hooks for the Bootstrap scheduler. Factory hooks return
 * Bootstrap menus, popup menus, dialog panels, form layouts, layout builder providers, clock items
 * and appointment image collections, and several hooks are left empty. Appointment images that
 * carry BootstrapIconImageProperties are rendered as a span with the icon CSS class, and other
 * images fall back to standard image rendering. The second class is a control-block implementation
 * whose owner is its own content control, rendered under a div root.
 */
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Drawing;
using DevExpress.Web.ASPxScheduler.Rendering;
using DevExpress.Web.ASPxScheduler.Services.Internal;
using DevExpress.Web.Bootstrap;
using DevExpress.Web.Internal.LayoutBuilder;
using DevExpress.XtraScheduler.Commands;
using System;
using System.Collections.Generic;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerRenderService : ISchedulerRenderService {
        protected BootstrapScheduler Scheduler { get; private set; }
        public BootstrapSchedulerRenderService(BootstrapScheduler scheduler) {
            this.Scheduler = scheduler;
        }
        bool ISchedulerRenderService.UseImmutableDialogIDs { get { return false; } }
        object ISchedulerRenderService.GetAppointmentImageRenderResult(AppointmentImageItem appointmentImageItem) {
            ImageProperties properties = appointmentImageItem.ImageProperties;
            // This type test decides the output: only images that
            // BootstrapSchedulerAppointmentImageInfoCollection swapped to the icon subtype take
            // the span path.
            BootstrapIconImageProperties iconProperties = properties as BootstrapIconImageProperties;
            if (iconProperties == null)
                return DevExpress.Web.ASPxScheduler.Internal.SchedulerWebUtils.GetImageRenderResult(properties);
            System.Web.UI.WebControls.WebControl div = Web.Internal.RenderUtils.CreateSpan();
            // The CSS class is the only attribute set on the element, so the icon's look comes
            // entirely from that class.
            div.CssClass = iconProperties.SpriteProperties.CssClass;
            return Web.Internal.RenderUtils.GetRenderResult(div);
        }

        AppointmentImageInfoCollection ISchedulerRenderService.CreateAppointmentImageCollection(AppointmentImageProvider appointmentImageProvider) {
            // Passing the scheduler lets the collection look up icon CSS classes when it creates
            // the standard images.
            return new BootstrapSchedulerAppointmentImageInfoCollection(Scheduler, appointmentImageProvider);
        }
        System.Web.UI.WebControls.WebControl ISchedulerRenderService.CreateClockImageItem(HorizontalAppointmentContentLayoutCalculator aptCalculator, DateTime time) {
            return new BootstrapSchedulerClockItemControl(aptCalculator, time);
        }
        string ISchedulerRenderService.GetViewScrollCssClassName() {
            // Maps the scroll mode to a CSS class name; any value outside the three handled cases
            // throws NotImplementedException instead of falling back to a default.
            switch (Scheduler.OptionsView.VerticalScrollBarMode) {
                case ScrollBarMode.Auto:
                    return "dxbs-scroll-a";
                case ScrollBarMode.Hidden:
                    return "dxbs-scroll-h";
                case ScrollBarMode.Visible:
                    return "dxbs-scroll-v";
                default:
                    throw new NotImplementedException("Scheduler.OptionsView.VerticalScrollBarMode " + Scheduler.OptionsView.VerticalScrollBarMode.ToString());
            }
        }

        /// <summary>
        /// Adds no per-resource client properties, so clientProperties stays as it was passed in.
        /// </summary>
        void ISchedulerRenderService.AddResourceStyles(List<object> clientProperties, DevExpress.XtraScheduler.Resource resource, ISchedulerWebViewInfoBase view) {
        }

        MenuItem ISchedulerRenderService.CreateMenuItem() {
            return new BootstrapSchedulerMenuItem();
        }
        ASPxPopupMenu ISchedulerRenderService.CreatePopupMenu(bool setParentSkinOwner) {
            // Each call builds a new popup menu bound to this scheduler.
            return new BootstrapSchedulerPopupMenu(Scheduler);
        }

        DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation ISchedulerRenderService.GetControlBlockImplementation() {
            // A new stateless block implementation is returned on every call.
            return new BootstrapSchedulerControlBlockImplementation();
        }

        IDialogCallbackPanel ISchedulerRenderService.CreateDialogCallbackPanel() {
            return new BootstrapDialogCallbackPanel();
        }

        IDialogFormLayout ISchedulerRenderService.CreateDialogFormLayout() {
            return new BootstrapDialogFormLayout();
        }

        ILayoutBuilderControlProvider ISchedulerRenderService.CreateDialogLayoutBuilderControlProvider(DialogControl dialogControl) {
            // The provider receives the scheduler's form-editor CSS classes and the form button
            // class, so dialog controls pick up Bootstrap styling.
            return new BootstrapLayoutBuilderControlProvider(dialogControl, Scheduler.CssClassesFormEditors, Scheduler.CssClasses.FormButton);
        }

        /// <summary>
        /// Menu items are left exactly as they were created; no command-specific preparation
        /// happens here.
        /// </summary>
        void ISchedulerRenderService.PrepareCommandMenuItem(MenuItem item, SchedulerCommand command) {
        }
    }

    /// <summary>
    /// GetContentControl returns the owner, so the block has no separate inner content element, and
    /// CollapseContent, CreateContentControl and EnsureHierarchyIsValid do nothing.
    /// </summary>
    class BootstrapSchedulerControlBlockImplementation : DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation {
        void DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.CollapseContent(System.Web.UI.WebControls.WebControl el) {
        }

        void DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.CreateContentControl(System.Web.UI.WebControls.WebControl el) {
        }

        void DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.EnsureHierarchyIsValid(System.Web.UI.WebControls.WebControl el) {
        }

        System.Web.UI.WebControls.WebControl DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.GetContentControl(System.Web.UI.WebControls.WebControl owner) {
            return owner;
        }

        System.Web.UI.HtmlTextWriterTag DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.GetTagKey() {
            return System.Web.UI.HtmlTextWriterTag.Div;
        }

        /// <summary>
        /// Reports a root tag, which GetTagKey sets as a div.
        /// </summary>
        bool DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.HasRootTag() {
            return true;
        }

        void DevExpress.Web.ASPxScheduler.Internal.IControlBlockImplementation.SetBlockVisibility(System.Web.UI.WebControls.WebControl contentControl, bool visible) {
            // When a caller passes the control returned by GetContentControl, this toggles the
            // block's own element, because content and owner are the same control.
            Web.Internal.RenderUtils.SetVisibility(contentControl, visible, true);
        }
    }
}
