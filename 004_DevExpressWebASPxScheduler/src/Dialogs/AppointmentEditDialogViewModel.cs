/*
 * Closes the generic appointment edit dialog view model over itself, so it can be used as a plain,
 * non-generic type.
 */
using System.ComponentModel.DataAnnotations;
using DevExpress.Web;
using DevExpress.Web.ASPxScheduler.Internal;
using DevExpress.Web.ASPxScheduler.Localization;
using DevExpress.XtraScheduler;
using DevExpress.XtraScheduler.Localization;
namespace DevExpress.Web.ASPxScheduler.Dialogs {
	public class AppointmentEditDialogViewModel : AppointmentEditDialogViewModel<AppointmentEditDialogViewModel> {
	}
}
