/*
 * Trigger counterpart for BarPopupBorderControl; it inherits every popup-border trigger member and
 * adds none.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class BarPopupBorderControlTriggerExtension : DevExpress.Xpf.Core.TypedStyles.PopupBorderControlTriggerExtension {
	}
}
