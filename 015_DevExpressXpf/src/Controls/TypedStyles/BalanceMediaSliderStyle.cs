/*
 * Typed style that reuses the slider setters inherited through MediaSliderStyle and overrides only
 * GetTargetType, so they target BalanceMediaSlider.
 */
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class BalanceMediaSliderStyle : MediaSliderStyle {
		protected override System.Type GetTargetType() { return typeof(BalanceMediaSlider); }
	}
}
