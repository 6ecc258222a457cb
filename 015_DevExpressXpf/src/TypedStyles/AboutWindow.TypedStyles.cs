/*
 * Style and trigger wrappers for AboutWindow on the WPF Window wrappers; only GetTargetType
 * changes.
 */
namespace DevExpress.Xpf.TypedStyles {
	using System.Windows.TypedStyles;
	public class AboutWindowStyle : WindowStyle {
		protected override System.Type GetTargetType() { return typeof(AboutWindow); }
	}
	public class AboutWindowTriggerExtension : WindowTriggerExtension {
	}
}
