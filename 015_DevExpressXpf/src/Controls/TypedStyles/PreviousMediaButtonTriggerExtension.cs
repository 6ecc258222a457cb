/*
 * Empty MediaButtonTriggerExtension subclass; all its trigger properties come from
 * ButtonTriggerExtension and its bases.
 */
using System.ComponentModel;

namespace DevExpress.Xpf.Controls.TypedStyles {
	[Browsable(false)]
	[EditorBrowsable(EditorBrowsableState.Never)]
	public class PreviousMediaButtonTriggerExtension : MediaButtonTriggerExtension {

	}
}
