/*
 * Reuses the check edit style for SelectAllItemCheckEdit by overriding GetTargetType; the trigger
 * adds nothing to the check edit trigger.
 */
using System;
using System.Windows.Markup;
using System.Windows.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class SelectAllItemCheckEditStyle : CheckEditStyle {
		protected override Type GetTargetType() {
			return typeof(SelectAllItemCheckEdit);
		}
	}
	public class SelectAllItemCheckEditTriggerExtension : CheckEditTriggerExtension {
	}
}
