/*
 * Renders the in-place appointment editor as a Bootstrap popup. The renderer builds the form from
 * the AppointmentInplaceDialog settings, then creates the popup, sizes it from those settings,
 * adds CSS classes and attaches it to the parent. The popup captures the dialog's appointment,
 * passes its client ID and the popup's server ID to the client object, and names the client Init
 * handler.
 */
using System.Collections.Generic;
using System.Web.UI;
using System.Web.UI.WebControls;
using DevExpress.Web.ASPxScheduler;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.Internal;
using DevExpress.XtraScheduler;
namespace DevExpress.Web.Bootstrap.Internal {
	public class BoostrapSchedulerAppointmentInplaceFormRenderer : ResponsiveFormRenderer {
		protected internal new BootstrapScheduler Control { get { return (BootstrapScheduler)base.Control; } }
		public BoostrapSchedulerAppointmentInplaceFormRenderer(BootstrapScheduler scheduler) : base(scheduler) { }
		protected internal override string FormName { get { return "InplaceEditor"; } }
		protected internal override string FormContainerId { get { return "AptInpEdtContainer"; } }
		public override SchedulerFormVisibility FormContainerVisibility {
			// The container is always reported as a popup window.
			get { return SchedulerFormVisibility.PopupWindow; }
		}
		protected override Control CreateDefaultFormControl() { return Control.OptionsDialogs.AppointmentInplaceDialog.CreateDialogControl(); }
		protected internal override ASPxPopupControl CreateModalWindowForm(WebControl parent) {
			// The popup reads the appointment in its constructor, so it must be created while the
			// scheduler still reports that appointment.
			BootstrapDialogPopupControl popup = new BootstrapSchedulerInplaceAppoinmentFormPopupControl(Control);
			popup.ID = FormContainerId;
			popup.AccessibilityCompliant = true;
			popup.PopupAnimationType = AnimationType.None;
			// The popup size follows the inplace dialog's PopupWindowSize, which defaults to
			// Medium.
			popup.SettingsBootstrap.Sizing = Control.OptionsDialogs.AppointmentInplaceDialog.PopupWindowSize;
			popup.CssClasses.Assign(Control.CssClassesPopupForm);
			// Adds "dialog-window dialog-apt-inplace" to whatever control class was copied from
			// CssClassesPopupForm.
			popup.CssClasses.Control = RenderUtils.CombineCssClasses(popup.CssClasses.Control, "dialog-window " + this.FormClassName);
			parent.Controls.Add(popup);
			return popup;
		}
		protected internal override string FormClassName {
			get { return "dialog-apt-inplace"; }
		}
	}
	public class BootstrapSchedulerInplaceAppoinmentFormPopupControl : BootstrapDialogPopupControl {
		protected Appointment Appointment { get; private set; }
		protected BootstrapScheduler Scheduler { get; private set; }
		public BootstrapSchedulerInplaceAppoinmentFormPopupControl(BootstrapScheduler scheduler) {
			this.Scheduler = scheduler;
			Appointment = scheduler.GetDialogRelatedAppointment();
			// Despite the CreateModalWindowForm caller, this popup is not modal and shows no
			// header.
			Modal = false;
			ShowHeader = false;
		}
		public override bool IsClientSideAPIEnabled() { return true; }
		protected override void GetCreateClientObjectProperties(System.Collections.IDictionary properties) {
			base.GetCreateClientObjectProperties(properties);
			// aptId is the client ID of the appointment captured in the constructor, and serverId
			// is this popup's ID, set by the renderer to AptInpEdtContainer.
			properties.Add("aptId", Scheduler.GetAppointmentClientId(Appointment));
			properties.Add("serverId", ID);
		}
		protected override void PrepareControlHierarchy() {
			base.PrepareControlHierarchy();
			ClientSideEvents.Init = "dx.BootstrapClientScheduler.OnInplaceAptFormWindowInit";
		}
	}
}
