/*
 * Bootstrap versions of the scheduler's three tooltips, plus the block that creates them. The
 * block's factory methods return these subclasses, each bound to the owning BootstrapScheduler.
 * Each tooltip builds bare div or paragraph elements in CreateControlHierarchy.
 * PrepareControlHierarchy then assigns Bootstrap tooltip or popover roles and button options to
 * those stored elements, so it depends on creation having run first. All three register no style
 * sheets, add their own script after the base scripts, and name their client object through
 * BootstrapRenderUtils.
 */
namespace DevExpress.Web.Bootstrap.Internal {
    using System.Collections;
    using System.Web.UI;
    using System.Web.UI.WebControls;
    using DevExpress.Utils;
    using DevExpress.Web;
    using DevExpress.Web.ASPxScheduler;
    using DevExpress.Web.ASPxScheduler.Drawing;
    using DevExpress.Web.ASPxScheduler.Internal;
    using DevExpress.Web.ASPxScheduler.Localization;
    using DevExpress.Web.Internal;

    /// <summary>
    /// Drag tooltip rendered as a Bootstrap tooltip shell: an outer element holding an arrow and a
    /// content area.
    /// </summary>
    public class BootstrapSchedulerAppointmentDragToolTipControl: ASPxSchedulerAppointmentDragToolTipControl, ISimpleRenderControl {
        public BootstrapSchedulerAppointmentDragToolTipControl(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        private WebControl tooltipMainElement;
        private WebControl tooltipArrow;
        private WebControl tooltipContent;

        /// <summary>
        /// Clears the base fields first, then drops the three element references, so a later
        /// CreateControlHierarchy starts from nothing.
        /// </summary>
        protected override void ClearControlFields() {
            base.ClearControlFields();
            this.tooltipMainElement = null;
            this.tooltipArrow = null;
            this.tooltipContent = null;
        }
        protected override void CreateControlHierarchy() {
            this.tooltipMainElement = RenderUtils.CreateDiv();
            this.tooltipArrow = RenderUtils.CreateDiv();
            this.tooltipContent = RenderUtils.CreateDiv();

            // The arrow comes before the content inside the outer element, and that is the
            // rendered child order.
            this.tooltipMainElement.Controls.Add(this.tooltipArrow);
            this.tooltipMainElement.Controls.Add(this.tooltipContent);

            // Fixed ID on the outer element; the other two tooltips give their outer element the
            // same ID.
            this.tooltipMainElement.ID = "mainDiv";
            this.Controls.Add(this.tooltipMainElement);
        }
        protected override void PrepareControlHierarchy() {
            // Marks the outer element as a tooltip placed on top, then gives the arrow and the
            // content their roles.
            BootstrapRenderUtils.SetRenderElement(this.tooltipMainElement, BootstrapRenderElement.Tooltip, BootstrapRenderElement.TooltipTop);
            BootstrapRenderUtils.SetRenderElement(this.tooltipArrow, BootstrapRenderElement.TooltipArrow);
            BootstrapRenderUtils.SetRenderElement(this.tooltipContent, BootstrapRenderElement.TooltipContent);
        }
        /// <summary>
        /// Empty override, so this control registers no style sheets.
        /// </summary>
        public override void RegisterStyleSheets() { }

        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerAppointmentDragToolTipControl>();
        }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            RegisterIncludeScript(typeof(BootstrapSchedulerAppointmentDragToolTipControl), "DevExpress.Web.Bootstrap.Scripts.Scheduler.AppointmentDragToolTipControl.js");
        }
    }

    /// <summary>
    /// Appointment tooltip rendered as a Bootstrap popover. It has an arrow, a header and a body
    /// holding resource and interval paragraphs plus edit and delete buttons.
    /// </summary>
    public class BootstrapSchedulerAppointmentToolTipControl : ASPxSchedulerAppointmentToolTipControl, ISimpleRenderControl {
        protected BootstrapScheduler Control {
            // The cast holds because the constructor accepts only a BootstrapScheduler.
            get { return (BootstrapScheduler)base.Control; }
        }

        public BootstrapSchedulerAppointmentToolTipControl(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        private WebControl popoverMainElement;
        private WebControl popoverArrow;
        private WebControl popoverHeader;
        private WebControl popoverBody;
        private WebControl resourceContainer;
        private WebControl intervalContainer;
        private BootstrapButton editBtn;
        private BootstrapButton deleteBtn;
        
        protected override void ClearControlFields() {
            // Resets every element and button reference after the base fields are cleared,
            // matching what CreateControlHierarchy builds.
            base.ClearControlFields();
            this.popoverMainElement = null;
            this.popoverArrow = null;
            this.popoverHeader = null;
            this.popoverBody = null;
            this.resourceContainer = null;
            this.intervalContainer = null;
            this.editBtn = null;
            this.deleteBtn = null;
        }
        protected override void CreateControlHierarchy() {
            this.popoverMainElement = RenderUtils.CreateDiv();
            this.popoverArrow = RenderUtils.CreateDiv();
            this.popoverHeader = RenderUtils.CreateDiv();
            this.popoverBody = RenderUtils.CreateDiv();
            this.resourceContainer = RenderUtils.CreateParagraph();
            this.intervalContainer = RenderUtils.CreateParagraph();
            this.editBtn = new BootstrapButton();
            this.deleteBtn = new BootstrapButton();

            this.popoverMainElement.Controls.Add(this.popoverArrow);
            this.popoverMainElement.Controls.Add(this.popoverHeader);
            this.popoverMainElement.Controls.Add(this.popoverBody);

            // Body order is resource paragraph, interval paragraph, edit button, delete button.
            this.popoverBody.Controls.Add(this.resourceContainer);
            this.popoverBody.Controls.Add(this.intervalContainer);
            this.popoverBody.Controls.Add(this.editBtn);
            this.popoverBody.Controls.Add(this.deleteBtn);

            // Fixed IDs give the two buttons predictable names inside this control.
            this.editBtn.ID = "editBtn";
            this.deleteBtn.ID = "deleteBtn";
            
            this.popoverMainElement.ID = "mainDiv";
            this.Controls.Add(this.popoverMainElement);
        }
        protected override void PrepareControlHierarchy() {
            BootstrapRenderUtils.SetRenderElement(this.popoverMainElement, BootstrapRenderElement.Popover);
            BootstrapRenderUtils.SetRenderElement(this.popoverHeader, BootstrapRenderElement.PopoverHeader);
            BootstrapRenderUtils.SetRenderElement(this.popoverBody, BootstrapRenderElement.PopoverBody);
            BootstrapRenderUtils.SetRenderElement(this.popoverArrow, BootstrapRenderElement.PopoverArrow);            
            // The paragraphs get scheduler-specific class names rather than a Bootstrap role.
            this.resourceContainer.AppendDefaultDXClassName("dxbs-sc-tooltip-resource");
            this.intervalContainer.AppendDefaultDXClassName("dxbs-sc-tooltip-interval");

            // Both buttons have the client-side API on and postback off, so a click does not post
            // the page back. Edit is small primary, delete is small danger, and both captions come
            // from the scheduler localizer.
            this.editBtn.EnableClientSideAPI = true;
            this.editBtn.SettingsBootstrap.RenderOption = BootstrapRenderOption.Primary;
            this.editBtn.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            this.editBtn.AutoPostBack = false;
            this.editBtn.Text = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.FlyoutPopup_EditButtonText);
            this.deleteBtn.EnableClientSideAPI = true;
            this.deleteBtn.AutoPostBack = false;
            this.deleteBtn.SettingsBootstrap.RenderOption = BootstrapRenderOption.Danger;
            this.deleteBtn.SettingsBootstrap.Sizing = BootstrapSizing.Small;
            this.deleteBtn.Text = ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.FlyoutPopup_DeleteButtonText);
        }
        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerAppointmentToolTipControl>();
        }
        public override void RegisterStyleSheets() { }

        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            RegisterIncludeScript(typeof(BootstrapSchedulerAppointmentToolTipControl), "DevExpress.Web.Bootstrap.Scripts.Scheduler.AppointmentToolTipControl.js");
        }

        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            // The localized loading message is passed to the client object under loadingText.
            properties.Add("loadingText", ASPxSchedulerLocalizer.GetString(ASPxSchedulerStringId.AppointmentToolTip_LoadingMsg));
        }
    }

    /// <summary>
    /// Selection tooltip with a single outer div and no Bootstrap roles, since its
    /// PrepareControlHierarchy does nothing.
    /// </summary>
    public class BootstrapSchedulerSelectionToolTipControl : ASPxSchedulerSelectionToolTtipControl, ISimpleRenderControl {
        private WebControl mainElement;

        public BootstrapSchedulerSelectionToolTipControl(BootstrapScheduler scheduler)
            : base(scheduler) {
        }

        protected override void CreateControlHierarchy() {
            this.mainElement = RenderUtils.CreateDiv();
            this.Controls.Add(this.mainElement);

            this.mainElement.ID = "mainDiv";
        }
        protected override void PrepareControlHierarchy() {
        }

        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerSelectionToolTipControl>();
        }
        public override void RegisterStyleSheets() { }

        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            RegisterIncludeScript(typeof(BootstrapSchedulerSelectionToolTipControl), "DevExpress.Web.Bootstrap.Scripts.Scheduler.SelectionToolTipControl.js");
        }
    }

    public class BootstrapSchedulerToolTipControlBlock : ToolTipControlBlock {
        public new BootstrapScheduler Owner {
            // The cast holds because the constructor accepts only a BootstrapScheduler.
            get { return (BootstrapScheduler)base.Owner; }
        }

        public BootstrapSchedulerToolTipControlBlock(BootstrapScheduler scheduler) : base(scheduler) {
        }
        protected internal override void PrepareControlHierarchyCore() {
            // Does not call the base implementation; the only preparation is adding the
            // dxbs-sc-tooltips class to the content control.
            this.ContentControl.AppendDefaultDXClassName("dxbs-sc-tooltips");
        }

        /// <summary>
        /// Each factory passes the typed Owner, so all three tooltips are built around the same
        /// BootstrapScheduler.
        /// </summary>
        protected override ASPxSchedulerAppointmentDragToolTipControl CreateSchedulerAppointmentDragToolTipControl() {
            return new BootstrapSchedulerAppointmentDragToolTipControl(Owner);
        }
        protected override ASPxSchedulerAppointmentToolTipControl CreateSchedulerAppointmentToolTipControl() {
            return new BootstrapSchedulerAppointmentToolTipControl(Owner);
        }
        protected override ASPxSchedulerSelectionToolTtipControl CreateSchedulerSelectionToolTtipControl() {
            return new BootstrapSchedulerSelectionToolTipControl(Owner);
        }
    }
}
