/*
 * Singleton adapter that answers IDashboardLocalizer lookups from DashboardLocalizer, taking
 * either a typed string id or the name of its enum member.
 */
using System;
using DevExpress.Mvvm.UI;

namespace DevExpress.DashboardWpf.Internal {
	public class DashboardLocalizerProxy : IDashboardLocalizer {
		public static DashboardLocalizerProxy Instance { get; private set; }
		private DashboardLocalizerProxy() { }
		static DashboardLocalizerProxy() {
			Instance = new DashboardLocalizerProxy();
		}
		public string GetString(DevExpress.DashboardCommon.Localization.DashboardStringId id) {
			return DevExpress.DashboardCommon.Localization.DashboardLocalizer.GetString(id);
		}
		string IDashboardLocalizer.GetString(string id) {
			// Enum.Parse is case-sensitive here and throws ArgumentException for a name that is
			// not a DashboardStringId member.
			return GetString((DevExpress.DashboardCommon.Localization.DashboardStringId)Enum.Parse(typeof(DevExpress.DashboardCommon.Localization.DashboardStringId), id));
		}
	}
}
