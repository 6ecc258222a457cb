/*
 * Typed style that keeps every setter inherited through MediaButtonStyle and overrides only
 * GetTargetType, returning StopMediaButton instead of MediaButton.
 */
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[Browsable(false)]
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class StopMediaButtonStyle : MediaButtonStyle {
		protected override System.Type GetTargetType() { return typeof(StopMediaButton); }
	}
}
