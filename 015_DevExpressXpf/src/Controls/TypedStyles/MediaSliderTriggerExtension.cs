/*
 * Empty SliderTriggerExtension subclass; base for the balance and volume media slider trigger
 * extensions.
 */
using System.ComponentModel;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class MediaSliderTriggerExtension : System.Windows.Controls.TypedStyles.SliderTriggerExtension {

	}
}
