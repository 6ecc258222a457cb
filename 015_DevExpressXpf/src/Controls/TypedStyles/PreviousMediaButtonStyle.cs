/*
 * Typed style for PreviousMediaButton; it adds no setters and only overrides GetTargetType, so the
 * inherited Button setters apply to PreviousMediaButton.
 */
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class PreviousMediaButtonStyle : MediaButtonStyle {
		protected override System.Type GetTargetType() { return typeof(PreviousMediaButton); }
	}
}
