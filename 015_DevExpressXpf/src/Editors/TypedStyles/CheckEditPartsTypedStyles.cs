/*
 * Points a toggle-state button style at CheckEditBox; the matching trigger inherits every member
 * and adds none.
 */
using System;
using System.Windows.Markup;
using System.Windows.TypedStyles;
using DevExpress.Xpf.Core.TypedStyles;
namespace DevExpress.Xpf.Editors.TypedStyles {
	public class CheckEditBoxStyle : ToggleStateButtonStyle {
		protected override Type GetTargetType() {
			return typeof(CheckEditBox);
		}
	}
	public class CheckEditBoxTriggerExtension : ToggleStateButtonTriggerExtension {
	}
}
