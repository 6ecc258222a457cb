/*
 * Typed style that keeps ButtonStyle's IsCancel and IsDefault setters and their _Source variants,
 * but targets MediaButton instead of Button.
 */
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class MediaButtonStyle : System.Windows.Controls.TypedStyles.ButtonStyle {
		protected override System.Type GetTargetType() { return typeof(MediaButton); }
	}
}
