/*
 * Factory that returns a new ASPxSchedulerDeferredScrollingOption on every call, typed as
 * ISchedulerDeferredScrollingOption.
 */
using System.Security.Permissions;
using DevExpress.Data;
using DevExpress.Utils;
using DevExpress.Utils.Controls;
using DevExpress.Utils.Serializing;
using DevExpress.XtraScheduler;
using DevExpress.Web.ASPxScheduler;
namespace DevExpress.XtraScheduler.Native {
	public static class PropertyCreator {
		public static ISchedulerDeferredScrollingOption	CreateDeferredScrollingOption() {
			return new ASPxSchedulerDeferredScrollingOption();
		}
	}
}
