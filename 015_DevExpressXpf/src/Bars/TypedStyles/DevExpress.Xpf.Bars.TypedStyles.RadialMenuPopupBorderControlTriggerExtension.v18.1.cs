/*
 * Trigger counterpart for RadialMenuPopupBorderControl, an empty subclass of
 * BarPopupBorderControlTriggerExtension.
 */
using System.Windows.Markup;
using DevExpress.Xpf.Core.TypedStyles.Serialization;
using System.ComponentModel.Design.Serialization;

namespace DevExpress.Xpf.Bars.TypedStyles {
	public class RadialMenuPopupBorderControlTriggerExtension : BarPopupBorderControlTriggerExtension {
	}
}
