/*
 * Display-name attribute whose text is built from the dashboard localizer each time it is read, in
 * the order prefix, localized string, postfix; the two-argument constructor leaves the prefix
 * null, which string.Format renders as empty.
 */
namespace DevExpress.DashboardWpf.Internal {
	using System.ComponentModel;
	using DevExpress.DashboardCommon.Localization;
	public class DashboardDisplayNameAttribute : DisplayNameAttribute {
		readonly DashboardStringId id;
		readonly string postfix;
		readonly string prefix;
		public override string DisplayName {
			get {
				return string.Format("{2}{0}{1}", DashboardLocalizer.GetString(id), postfix, prefix);
			}
		}
		public DashboardDisplayNameAttribute(DashboardStringId id, string postfix) : base("Dashboard") {
			this.id = id;
			this.postfix = postfix;
		}
		public DashboardDisplayNameAttribute(DashboardStringId id, string postfix, string prefix)
			: this(id, postfix) {
			this.prefix = prefix;
		}
	}
}
