/*
 * Targets ButtonClose with a button style through GetTargetType; the paired trigger adds nothing
 * to ButtonTriggerExtension.
 */
using System;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using System.Windows.Controls.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class ButtonCloseStyle : ButtonStyle {
		protected override Type GetTargetType() {
			return typeof(ButtonClose);
		}
	}
	public class ButtonCloseTriggerExtension : ButtonTriggerExtension {
	}
}
