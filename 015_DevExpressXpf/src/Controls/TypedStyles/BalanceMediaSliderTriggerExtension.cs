/*
 * Empty MediaSliderTriggerExtension subclass; all its trigger properties are inherited.
 */
using System.ComponentModel;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[EditorBrowsable(EditorBrowsableState.Never)]
	[Browsable(false)]
	public class BalanceMediaSliderTriggerExtension : MediaSliderTriggerExtension {

	}
}
