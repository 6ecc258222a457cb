/*
 * Style and trigger wrappers for ToolAbout on the UserControl bases; only GetTargetType changes.
 */
namespace DevExpress.Xpf.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ToolAboutStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ToolAbout); }
	}
	public class ToolAboutTriggerExtension : UserControlTriggerExtension {
	}
}
