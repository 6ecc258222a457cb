/*
 * Typed style that reuses SliderStyle's setters but targets MediaSlider; the balance and volume
 * slider styles derive from it and retarget again.
 */
using System.ComponentModel;
using System.Windows.Markup;
using System.Windows.Controls.Primitives.TypedStyles;
using System.Windows.Controls;
using System.Windows.Controls.TypedStyles;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class MediaSliderStyle : System.Windows.Controls.TypedStyles.SliderStyle {
		protected override System.Type GetTargetType() { return typeof(MediaSlider); }
	}
}
