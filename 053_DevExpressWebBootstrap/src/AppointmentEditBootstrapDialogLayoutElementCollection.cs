/*
 * Binds the Bootstrap dialog layout element collection to the appointment edit view model and adds
 * nothing else.
 */
using DevExpress.Web.ASPxScheduler.Dialogs;

namespace DevExpress.Web.Bootstrap {
	public class AppointmentEditBootstrapDialogLayoutElementCollection : BootstrapDialogLayoutElementCollection<AppointmentEditDialogViewModel> {
		public AppointmentEditBootstrapDialogLayoutElementCollection() { }
	}
}
