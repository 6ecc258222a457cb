/*
 * Holds one process-wide, mutable session-state setting, Disabled by default, which
 * DashboardControlHandlerSubscriber returns as its SessionStateBehavior.
 */
using DevExpress.DashboardWeb.Native;
using DevExpress.Web;
using DevExpress.Services;
using DevExpress.Services.Implementation;

namespace DevExpress.DashboardWeb {
	public static class DashboardBootstrapper {
		public static System.Web.SessionState.SessionStateBehavior SessionState = System.Web.SessionState.SessionStateBehavior.Disabled;
	}
}
