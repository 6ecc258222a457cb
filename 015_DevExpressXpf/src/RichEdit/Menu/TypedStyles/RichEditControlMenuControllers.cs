/*
 * Typed style and trigger extension for RichEditPopupMenu. The style only overrides the target
 * type, and both inherit the rest from the customizable popup menu bases.
 */
namespace DevExpress.Xpf.RichEdit.Menu.TypedStyles {
    using System;
    using DevExpress.Xpf.Bars.TypedStyles;
    using DevExpress.Xpf.RichEdit.Menu;
    using DevExpress.Xpf.RichEdit.TypedStyles;

	public class RichEditPopupMenuStyle : CustomizablePopupMenuBaseStyle {
		protected override Type GetTargetType() {
			return typeof(DevExpress.Xpf.RichEdit.Menu.RichEditPopupMenu);
		}
	}

	public class RichEditPopupMenuTriggerExtension : CustomizablePopupMenuBaseTriggerExtension {
	}
}
