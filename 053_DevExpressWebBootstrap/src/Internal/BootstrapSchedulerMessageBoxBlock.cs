/*
 * Supplies the scheduler's Bootstrap message box. The block swaps in a Bootstrap popup and a
 * BootstrapSchedulerMessageBoxControl, then styles the popup with the owner's popup form classes.
 * That control wraps an inner MessageBoxControl, which holds a label plus OK and Cancel buttons in
 * a button div. The buttons carry the localized yes and no texts, have their client APIs on and do
 * not post back. The outer control registers a client object that receives the owner's client ID
 * as formOwnerId, and it includes the scripts that object needs.
 */
using System.Collections;
using System.Web.UI;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using System.Web.UI.WebControls;
using DevExpress.Web.Internal;

namespace DevExpress.Web.Bootstrap.Internal {
    public class BootstrapSchedulerMessageBoxBlock : MessageBoxBlock {
        public BootstrapSchedulerMessageBoxBlock(BootstrapScheduler scheduler)
            : base(scheduler) {
        }
        public new BootstrapScheduler Owner { get { return (BootstrapScheduler)base.Owner; } }

        protected override ASPxPopupControl CreateMessageBoxPopupControl() { return new BootstrapPopupControl(); }
        protected override Control CreateMessageBoxControl() { return new BootstrapSchedulerMessageBoxControl(Owner); }
        /// <summary>
        /// The cast works only because CreateMessageBoxPopupControl returns a
        /// BootstrapPopupControl, so the two overrides must change together.
        /// </summary>
        protected internal override void PrepareControlHierarchyCore() {
            ((BootstrapPopupControl)MessageBoxPopup).CssClasses.Assign(Owner.CssClassesPopupForm);
        }
    }
    class MessageBoxControl : ASPxInternalWebControl {
        BootstrapButton btnOk, btnCancel;
        BootstrapLabel lblMessage;
        WebControl btnContainer;
        /// <summary>
        /// The fields are assigned here and read in PrepareControlHierarchy, so creation must run
        /// first. The label comes before the button container, which holds OK and then Cancel.
        /// </summary>
        protected override void CreateControlHierarchy() {
            btnContainer = RenderUtils.CreateDiv();
            lblMessage = new BootstrapLabel();
            lblMessage.ID = "lblMessage";
            btnOk = new BootstrapButton();
            btnOk.ID = "btnOk";
            btnCancel = new BootstrapButton();
            btnCancel.ID = "btnCancel";
            Controls.Add(lblMessage);
            Controls.Add(btnContainer);
            btnContainer.Controls.Add(btnOk);
            btnContainer.Controls.Add(btnCancel);
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // The texts come from the localized yes and no strings. With AutoPostBack off and the
            // client API on, clicks do not post back and are left to client-side handling.
            btnOk.Text = Web.ASPxScheduler.Localization.ASPxSchedulerLocalizer.GetString(Web.ASPxScheduler.Localization.ASPxSchedulerStringId.MessageBoxYesButtonText);
            btnOk.EnableClientSideAPI = true;
            btnOk.AutoPostBack = false;
            btnCancel.Text = Web.ASPxScheduler.Localization.ASPxSchedulerLocalizer.GetString(Web.ASPxScheduler.Localization.ASPxSchedulerStringId.MessageBoxNoButtonText);
            btnCancel.EnableClientSideAPI = true;
            btnCancel.AutoPostBack = false;
            lblMessage.EnableClientSideAPI = true;
        }
        /// <summary>
        /// Renders its own div as the root tag.
        /// </summary>
        protected override bool HasRootTag() { return true; }
        protected override HtmlTextWriterTag TagKey { get { return HtmlTextWriterTag.Div; } }
    }
    public class BootstrapSchedulerMessageBoxControl : ASPxWebControl, ISimpleRenderControl {
        MessageBoxControl mainControl;
        protected BootstrapScheduler Owner { get; private set; }
        public BootstrapSchedulerMessageBoxControl(BootstrapScheduler owner) { Owner = owner; }
        /// <summary>
        /// The inner control reference is cleared along with the base fields, so a rebuild starts
        /// from a new MessageBoxControl.
        /// </summary>
        protected override void ClearControlFields() {
            base.ClearControlFields();
            mainControl = null;
        }
        protected override void CreateControlHierarchy() {
            base.CreateControlHierarchy();
            mainControl = new MessageBoxControl();
            Controls.Add(mainControl);
        }
        protected override void PrepareControlHierarchy() {
            base.PrepareControlHierarchy();
            // Copies this control's attributes onto the inner control, which renders the actual
            // root div.
            RenderUtils.AssignAttributes(this, mainControl);
        }
        protected override string GetClientObjectClassName() {
            return BootstrapRenderUtils.GetClientObjectClassName<BootstrapSchedulerMessageBoxControl>();
        }
        protected override void GetCreateClientObjectProperties(IDictionary properties) {
            base.GetCreateClientObjectProperties(properties);
            // The client object receives the owner scheduler's client ID under formOwnerId.
            properties.Add("formOwnerId", Owner.ClientID);
        }
        protected override bool HasFunctionalityScripts() { return true; }
        /// <summary>
        /// Registers no style sheets.
        /// </summary>
        public override void RegisterStyleSheets() { }
        protected override void RegisterIncludeScripts() {
            base.RegisterIncludeScripts();
            // Includes the scheduler's recurrence controls script as well as the message box's own
            // script.
            RegisterIncludeScript(typeof(ASPxScheduler.ASPxScheduler), "DevExpress.Web.ASPxScheduler.Scripts.RecurrenceControls.js");
            RegisterIncludeScript(typeof(BootstrapSchedulerMessageBoxControl), "DevExpress.Web.Bootstrap.Scripts.Scheduler.MessageBoxControl.js");
        }
    }
}
