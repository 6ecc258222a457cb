/*
 * Holds the key names used for reminder delay and ignored-id hash client state.
 */
namespace DevExpress.Web.ASPxScheduler.Internal {
	public class ReminderClientStateKeys {
		public const string Delay = "delay";
		public const string IgnoredIdsHash = "ignoredHash";
	}
}
