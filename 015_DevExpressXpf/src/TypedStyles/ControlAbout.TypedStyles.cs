/*
 * Style and trigger wrappers for ControlAbout on the UserControl bases; the style only retargets.
 */
namespace DevExpress.Xpf.TypedStyles {
	using System.Windows.Controls.TypedStyles;
	public class ControlAboutStyle : UserControlStyle {
		protected override System.Type GetTargetType() { return typeof(ControlAbout); }
	}
	public class ControlAboutTriggerExtension : UserControlTriggerExtension {
	}
}
